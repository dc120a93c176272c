#Region " -----------=== IMPORTAZIONE ===----------- "

Imports System.Runtime.InteropServices
Imports System.IO

#End Region

''' <summary>
''' Sends bytes to an installed Windows printer through the spooler without driver processing; every
''' member is Shared.
''' </summary>
Public Class DirectPrinter

    ''' <summary>
    ''' Matches the native DOC_INFO_1W layout used with level 1 in StartDocPrinter, so the three
    ''' fields must keep this order and stay Unicode string pointers.
    ''' </summary>
    <StructLayout(LayoutKind.Sequential, charSet:=CharSet.Unicode)>
    Public Structure DOCINFOW
        <MarshalAs(UnmanagedType.LPWStr)> Public pDocName As String     'Nome del documento
        ''' <summary>
        ''' Left as Nothing, so the job goes to the printer rather than to a file.
        ''' </summary>
        <MarshalAs(UnmanagedType.LPWStr)> Public pOutputFile As String  'File di output  (Null = Stampante)
        <MarshalAs(UnmanagedType.LPWStr)> Public pDataType As String    'Modalità raw (RAW)
    End Structure

    ''' <summary>
    ''' Recupera il gestore della stampante dal sistema.
    ''' </summary>
    ''' <param name="src">Nome della stampante</param>
    ''' <param name="hPrinter">Gestore stampante (Out)</param>
    ''' <param name="pd">Non specificato.</param>
    ''' <returns>True = Stampante correttamente instanziata.</returns>
    ''' <remarks></remarks>
    <DllImport("winspool.Drv", EntryPoint:="OpenPrinterW", ExactSpelling:=True, CharSet:=CharSet.[Unicode], SetLastError:=True,
             CallingConvention:=CallingConvention.StdCall)>
    Public Shared Function OpenPrinter(ByVal src As String, ByRef hPrinter As IntPtr, ByVal pd As Int32) As Boolean
    End Function

    ''' <summary>
    ''' Chiude il collegamento alla stampante e libera le risorse associate.
    ''' </summary>
    ''' <param name="hPrinter">Gestore della stampante.</param>
    ''' <returns>Valore di verifica operazione.</returns>
    ''' <remarks></remarks>
    <DllImport("winspool.Drv", EntryPoint:="ClosePrinter", ExactSpelling:=True, CharSet:=CharSet.[Unicode], SetLastError:=True,
              CallingConvention:=CallingConvention.StdCall)>
    Public Shared Function ClosePrinter(ByVal hPrinter As IntPtr) As Boolean
    End Function

    ''' <summary>
    ''' Inizializza il sistema per l'invio di documenti alla stampante.
    ''' </summary>
    ''' <param name="hPrinter">Gestore della stampante.</param>
    ''' <param name="level">Non invocato.</param>
    ''' <param name="pDI">Configurazione del documento di output.</param>
    ''' <returns>Valore di verifica operazione.</returns>
    ''' <remarks></remarks>
    <DllImport("winspool.Drv", EntryPoint:="StartDocPrinterW", ExactSpelling:=True, CharSet:=CharSet.[Unicode], SetLastError:=True,
        CallingConvention:=CallingConvention.StdCall)>
    Public Shared Function StartDocPrinter(ByVal hPrinter As IntPtr, ByVal level As Int32, ByRef pDI As DOCINFOW) As Boolean
    End Function

    ''' <summary>
    ''' Chiude il processo di costruzione documento.
    ''' </summary>
    ''' <param name="hPrinter">Gestore della stampante.</param>
    ''' <returns>Valore di verifica operazione.</returns>
    ''' <remarks></remarks>
    <DllImport("winspool.Drv", EntryPoint:="EndDocPrinter", ExactSpelling:=True, CharSet:=CharSet.[Unicode], SetLastError:=True,
              CallingConvention:=CallingConvention.StdCall)>
    Public Shared Function EndDocPrinter(ByVal hPrinter As IntPtr) As Boolean
    End Function

    ''' <summary>
    ''' Inizializza il processo di scrittura pagina.
    ''' </summary>
    ''' <param name="hPrinter">Gestore della stampante.</param>
    ''' <returns>Valore di verifica operazione.</returns>
    ''' <remarks></remarks>
    <DllImport("winspool.Drv", EntryPoint:="StartPagePrinter", ExactSpelling:=True, CharSet:=CharSet.[Unicode], SetLastError:=True,
              CallingConvention:=CallingConvention.StdCall)>
    Public Shared Function StartPagePrinter(ByVal hPrinter As IntPtr) As Boolean
    End Function

    ''' <summary>
    ''' Chiude il processo di scrittura pagina.
    ''' </summary>
    ''' <param name="hPrinter">Gestore della stampante.</param>
    ''' <returns>Valore di verifica operazione.</returns>
    ''' <remarks></remarks>
    <DllImport("winspool.Drv", EntryPoint:="EndPagePrinter", ExactSpelling:=True, CharSet:=CharSet.[Unicode], SetLastError:=True,
              CallingConvention:=CallingConvention.StdCall)>
    Public Shared Function EndPagePrinter(ByVal hPrinter As IntPtr) As Boolean
    End Function


    ''' <summary>
    ''' Scrive i dati nella coda di stampa.
    ''' </summary>
    ''' <param name="hPrinter">Gestore della stampante.</param>
    ''' <param name="pBytes">Puntatore dei dati da scrivere.</param>
    ''' <param name="dwCount">Lunghezza della stringa.</param>
    ''' <param name="dwWritten">Indica quanti bytes del documento sono stati inviati alla stampante.</param>
    ''' <returns>Valore di verifica operazione.</returns>
    ''' <remarks></remarks>
    <DllImport("winspool.Drv", EntryPoint:="WritePrinter", ExactSpelling:=True, CharSet:=CharSet.[Unicode], SetLastError:=True,
              CallingConvention:=CallingConvention.StdCall)>
    Public Shared Function WritePrinter(ByVal hPrinter As IntPtr, ByVal pBytes As IntPtr, ByVal dwCount As Int32, ByRef dwWritten As Int32) As Boolean
    End Function

    ''' <summary>
    ''' Invia i byte direttamente alla stampante.
    ''' </summary>
    ''' <param name="printerName">Nome della stampante sul computer.</param>
    ''' <param name="ptrBytes">Puntatore dei dati da inviare.</param>
    ''' <param name="numBytes">Numero di bytes da inviare.</param>
    ''' <param name="documentName">Nome del documento</param>
    ''' <returns>Valore di verifica della trasmissione.</returns>
    ''' <remarks></remarks>
    Public Shared Function SendBytesToPrinter(ByVal printerName As String, ByVal ptrBytes As IntPtr, ByVal numBytes As Integer,
                                              Optional ByVal documentName As String = "Document") As Boolean

        Dim hPrinter As IntPtr  'Printer Handle
        Dim di As New DOCINFOW  'Documento configuration
        Dim dwError As Int32    'Last error.
        Dim dwWritten As Int32  'Bytes written.
        Dim bSuccess As Boolean = False    'Operation success

        'Set the document configuration
        di.pDocName = documentName
        ' RAW makes the spooler pass the data on unchanged, which printer command languages such
        ' as ZPL need.
        di.pDataType = "RAW"

        'Open the printer
        If (OpenPrinter(printerName, hPrinter, 0)) Then
            'Avvio il documento di stampa
            If (StartDocPrinter(hPrinter, 1, di)) Then
                'Start page printer
                If (StartPagePrinter(hPrinter)) Then
                    'Write to the printer
                    bSuccess = WritePrinter(hPrinter, ptrBytes, numBytes, dwWritten)
                    'End page printer
                    EndPagePrinter(hPrinter)
                End If
                'End document
                EndDocPrinter(hPrinter)
            End If

            'Close the printer
            ClosePrinter(hPrinter)
        End If

        If (Not bSuccess) Then dwError = Marshal.GetLastWin32Error()

        'Return the operation result.
        Return (bSuccess)
    End Function


    ''' <summary>
    ''' Invia un documento alla stampante.
    ''' </summary>
    ''' <param name="printerName">Nome della stampante <see cref="List(Of Printer_Info)">lista stampanti installate</see>.</param>
    ''' <param name="filePath">Percorso del file.</param>
    ''' <returns>Valore di verifica trasmissione.</returns>
    ''' <remarks></remarks>
    Public Shared Function SendFileToPrinter(ByVal printerName As String, ByVal filePath As String) As Boolean
        Dim bSuccess As Boolean = False    'Operation result
        Dim pBytes As IntPtr    'Pointer to bytes. 

        ' A missing file returns False without opening the printer.
        If My.Computer.FileSystem.FileExists(filePath) Then
            'Se il file esiste
            Dim fi As New FileInfo(filePath)                        'Recupero il nome del file.
            ' The spooler shows the file name without its extension, so "label.zpl" appears as
            ' "label".
            Dim fn As String = Path.GetFileNameWithoutExtension(fi.Name)    'Rimuovo l'estenzione dal nome file

            'Apro un File Stream e binary reader per leggere i dati
            Dim fs As New FileStream(filePath, FileMode.Open, FileAccess.Read)
            Dim br As New BinaryReader(fs)
            Dim bytes As Byte() = New Byte(fs.Length) {}
            'Leggo il file
            bytes = br.ReadBytes(fs.Length)
            'Copio il file in memoria
            pBytes = Marshal.AllocCoTaskMem(fs.Length)
            ' WritePrinter takes a pointer, so the content is copied to unmanaged memory that is
            ' freed only after the send returns.
            Marshal.Copy(bytes, 0, pBytes, fs.Length)

            'Invio il codice raw alla stampante.
            bSuccess = SendBytesToPrinter(printerName, pBytes, fs.Length, fn)

            'Chiudo il file
            br.Close()

            'Libero la memoria
            Marshal.FreeCoTaskMem(pBytes)
        End If

        Return bSuccess

    End Function

    ''' <summary>
    ''' Invia il codice zpl alla stampante con cui viene creata l'etichetta.
    ''' Formato codice ZPL (Zebra Programming Language)
    ''' </summary>
    ''' <param name="printerName">Nome della stampante.</param>
    ''' <param name="strToPrint">Testo da inviare alla stampante</param>
    ''' <param name="documentName">Nome documento (non utilizzabile su file).</param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Shared Function SendStringToPrinter(ByVal printerName As String, ByVal strToPrint As String, Optional ByVal documentName As String = "Document") As Boolean
        Dim bSuccess As Boolean = False    'Operation result
        Dim pBytes As IntPtr    'Pointer to string
        Dim dwCount As Int32    'Byte count

        'Preparo i dati della stringa da inviare.
        dwCount = System.Text.Encoding.Default.GetByteCount(strToPrint)
        ' The string is converted to the system ANSI code page, and characters it cannot represent
        ' are replaced; dwCount counts its bytes there, as a character may take two.
        pBytes = Marshal.StringToCoTaskMemAnsi(strToPrint)

        'Send the data.
        If (SendBytesToPrinter(printerName, pBytes, dwCount, documentName)) Then bSuccess = True

        'release the block of Memory
        Marshal.FreeCoTaskMem(pBytes)

        Return bSuccess
    End Function

End Class
