' Edits the print page settings kept in My.Settings: font zoom, orientation, margins and paper
' size, plus the printer name, which is only read. LoadPageSettings copies the stored values into
' private fields. The control event handlers keep those fields in step with what the user enters,
' and SavePageSettings writes them back only when OK is pressed. Fields hold sizes and margins in
' the units of Printing.Margins (hundredths of an inch), while the numeric controls show
' millimetres, so each transfer divides or multiplies by 3.937 and rounds. Paper sizes are stored
' unrotated, and landscape only swaps width and height when shown or when margins are clamped.
Option Strict On
Option Explicit On
Option Infer On

Public Class FormPageSettings

#Region "Variables"

    Private currentPrinter As String
    ''' <summary>
    ''' Font scale. The track bar holds it multiplied by ten, so 1.5 appears as 15.
    ''' </summary>
    Private pageZoom As Single
    Private pageLandscape As Boolean
    ''' <summary>
    ''' The Margins property returns this same object, so callers see the edits the margin handlers
    ''' make to it.
    ''' </summary>
    Private pageMargins As New Printing.Margins
    ''' <summary>
    ''' Position i labels pageSizes(i) and equals the matching PAGE_SIZE_INDEX value, so these three
    ''' must be changed together.
    ''' </summary>
    Private pageKindList() As String = {"A2", "A3", "A4", "A5", "A6", "B4", "B5", tr("Personalizzato")}
    Private pageSizeIndex As Integer
    ''' <summary>
    ''' Portrait width by height. A4 at index 2 shows as round(827 / 3.937) = 210 mm by round(1169 /
    ''' 3.937) = 297 mm. The last slot starts from the stored custom size and is the only entry the
    ''' handlers overwrite.
    ''' </summary>
    Private pageSizes() As Size = {New Size(1654, 2339), New Size(1169, 1654), New Size(827, 1169), _
                                   New Size(583, 827), New Size(413, 583), New Size(984, 1390), _
                                   New Size(693, 984), My.Settings.PrinterSizeCustom}

    Private Enum PAGE_SIZE_INDEX
        A2 = 0
        A3 = 1
        A4 = 2
        A5 = 3
        A6 = 4
        B4 = 5
        B5 = 6
        CUSTOM = 7
    End Enum

#End Region

#Region "Properties"

    ''' <summary>
    ''' Nome della stampante in uso
    ''' </summary>
    Public ReadOnly Property Printer() As String
        Get
            Return currentPrinter
        End Get
    End Property

    ''' <summary>
    ''' Riduzione
    ''' </summary>
    Public Property FontZoom() As Single
        Get
            Return pageZoom
        End Get
        Set(ByVal value As Single)
            pageZoom = value
        End Set
    End Property

    ''' <summary>
    ''' Orientamento orizzonatale
    ''' </summary>
    Public Property Landscape() As Boolean
        Get
            Return pageLandscape
        End Get
        Set(ByVal value As Boolean)
            pageLandscape = value
        End Set
    End Property

    ''' <summary>
    ''' Margini
    ''' </summary>
    Public Property Margins() As Printing.Margins
        Get
            Return pageMargins
        End Get
        Set(ByVal value As Printing.Margins)
            pageMargins = value
        End Set
    End Property

    ''' <summary>
    ''' Elenco generalizzato (A2...A6, B4, B5)
    ''' </summary>
    Public ReadOnly Property KindList() As String()
        Get
            Return pageKindList
        End Get
    End Property

    ''' <summary>
    ''' Indice di Sizes
    ''' </summary>
    Public Property SizeIndex() As Integer
        Get
            Return pageSizeIndex
        End Get
        Set(ByVal value As Integer)
            pageSizeIndex = value
        End Set
    End Property

    ''' <summary>
    ''' Elenco misure
    ''' </summary>
    Public ReadOnly Property Sizes() As Size()
        Get
            Return pageSizes
        End Get
    End Property

    ''' <summary>
    ''' Misure personalizzate
    ''' </summary>
    Public Property CustomSize() As Size
        Get
            ' Size is a structure, so the getter returns a copy, and changing that copy does not
            ' reach the array.
            Return pageSizes(PAGE_SIZE_INDEX.CUSTOM)
        End Get
        Set(ByVal value As Size)
            pageSizes(PAGE_SIZE_INDEX.CUSTOM) = value
        End Set
    End Property

#End Region

#Region "Subs"

    ''' <summary>
    ''' Carica le impostazioni relative al foglio per la stampa
    ''' </summary>
    Public Sub LoadPageSettings()
        ' Only the fields are filled here, not the controls. Cancel reuses this method to throw
        ' away edits made on the form.
        Me.currentPrinter = My.Settings.PrinterReport
        Me.pageZoom = My.Settings.PrinterZoom
        Me.pageLandscape = My.Settings.PrinterLandscape
        ' PrinterMargins holds four strings in the order left, right, top, bottom, which is the
        ' same order SavePageSettings writes them in.
        Me.pageMargins.Left = CInt(My.Settings.PrinterMargins(0))
        Me.pageMargins.Right = CInt(My.Settings.PrinterMargins(1))
        Me.pageMargins.Top = CInt(My.Settings.PrinterMargins(2))
        Me.pageMargins.Bottom = CInt(My.Settings.PrinterMargins(3))
        Me.pageSizeIndex = My.Settings.PrinterSizeIndex
        Me.pageSizes(PAGE_SIZE_INDEX.CUSTOM) = My.Settings.PrinterSizeCustom
    End Sub

    ''' <summary>
    ''' Salva le impostazioni relative al foglio per la stampa
    ''' </summary>
    Public Sub SavePageSettings()
        My.Settings.PrinterZoom = Me.pageZoom
        My.Settings.PrinterLandscape = Me.pageLandscape
        My.Settings.PrinterMargins(0) = Me.pageMargins.Left.ToString
        My.Settings.PrinterMargins(1) = Me.pageMargins.Right.ToString
        My.Settings.PrinterMargins(2) = Me.pageMargins.Top.ToString
        My.Settings.PrinterMargins(3) = Me.pageMargins.Bottom.ToString
        ' Mono saves a setting only when it is assigned, not when its collection changes in place.
        My.Settings.PrinterMargins = My.Settings.PrinterMargins
        My.Settings.PrinterSizeIndex = Me.pageSizeIndex
        My.Settings.PrinterSizeCustom = Me.pageSizes(PAGE_SIZE_INDEX.CUSTOM)
    End Sub

#End Region

#Region "Events"

    ''' <summary>
    ''' Inizializza il form e ne traduce i componenti
    ''' </summary>
    Public Sub New()
        InitializeComponent()
        My.Languages.DebugTranslate(Me)
        Me.Text = tr("Impostazioni Pagina")
        Me.LblDescrZoom.Text = tr("Dimensione caratteri:")
        Me.GrbPageSize.Text = tr("Foglio (millimetri)")
        Me.LblDescrPage.Text = tr("Formato:")
        Me.LblDescrCustomWidth.Text = tr("Larghezza:")
        Me.LblDescrCustomHeight.Text = tr("Altezza:")
        Me.GrbMargins.Text = tr("Margini (millimetri)")
        Me.LblDescrMarginBottom.Text = tr("Inferiore:")
        Me.LblDescrMarginTop.Text = tr("Superiore:")
        Me.LblDescrMarginRight.Text = tr("Destro:")
        Me.LblDescrMarginLeft.Text = tr("Sinistro:")
        Me.GrbLandscape.Text = tr("Orientamento")
        Me.RdbHorizontal.Text = tr("Orizzontale")
        Me.RdbVertical.Text = tr("Verticale")
        Me.BtnOk.Text = tr("OK")
        Me.BtnCancel.Text = tr("Annulla")
    End Sub

    ''' <summary>
    ''' Carica i settaggi della pagina attualmente in uso
    ''' </summary>
    Private Sub FormPageSettings_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The fields must be loaded before the controls are set, because each control assignment
        ' below raises a handler that reads and writes these fields.
        LoadPageSettings()
        ' If an item was selected, clearing the list drops SelectedIndex to -1 and raises
        ' SelectedIndexChanged. The Count guard in that handler keeps -1 out of pageSizeIndex.
        Me.CmbPageSize.Items.Clear()
        Me.CmbPageSize.Items.AddRange(pageKindList)
        ' This raises SelectedIndexChanged, which stores the same index again and refreshes the
        ' size controls.
        Me.CmbPageSize.SelectedIndex = pageSizeIndex
        ' CheckedChanged fires only when the value actually changes, which is why SetPageValues is
        ' called explicitly below.
        Me.RdbHorizontal.Checked = pageLandscape
        ' The value must lie within the track bar's range or the assignment throws. Setting it in
        ' code does not raise Scroll, so pageZoom keeps its loaded value.
        Me.TrackBarZoom.Value = CInt(pageZoom * 10)
        Call Me.SetPageValues()
        ' Each assignment raises the matching ValueChanged handler, which clamps against the
        ' paired control and stores the margin again. For example, 79 / 3.937 rounds to 20 mm, and
        ' the handler then stores round(20 × 3.937) = 79.
        Me.NumMarginLeft.Value = CInt(Math.Round(pageMargins.Left / 3.937, 0))
        Me.NumMarginRight.Value = CInt(Math.Round(pageMargins.Right / 3.937, 0))
        Me.NumMarginTop.Value = CInt(Math.Round(pageMargins.Top / 3.937, 0))
        Me.NumMarginBottom.Value = CInt(Math.Round(pageMargins.Bottom / 3.937, 0))
    End Sub

    ''' <summary>
    ''' Conferma le modifiche effettuate nel form
    ''' </summary>
    Private Sub BtnOk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnOk.Click
        ' OK is the only path that persists the edits.
        SavePageSettings()
        Me.DialogResult = DialogResult.OK
        Me.Close()
    End Sub

    ''' <summary>
    ''' Annulla le modifiche effettuate nel form
    ''' </summary>
    Private Sub BtnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnCancel.Click
        ' Reloading overwrites every edited field, including the custom slot of pageSizes, so the
        ' public properties match the stored settings after cancel.
        LoadPageSettings()
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    ''' <summary>
    ''' Imposta l'orientamento e pertanto inverte SetPageValues
    ''' </summary>
    Private Sub RdbHorizontal_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RdbHorizontal.CheckedChanged
        If RdbHorizontal.Checked = True Then
            pageLandscape = True
        Else
            pageLandscape = False
        End If
        Call Me.SetPageValues()
    End Sub

    ''' <summary>
    ''' Imposta il formato del foglio e calcola le misure effettive
    ''' </summary>
    Private Sub CmbPageSize_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmbPageSize.SelectedIndexChanged
        If CmbPageSize.Items.Count > 0 Then
            ' Skips the -1 index that is raised while the list is empty.
            pageSizeIndex = CmbPageSize.SelectedIndex
        End If
        Call Me.SetPageValues()
    End Sub

    ''' <summary>
    ''' Modifica le dimensioni di Larghezza e Altezza del foglio tenendo conto dell'orientamento
    ''' </summary>
    Private Sub SetPageValues()
        If Me.pageSizeIndex = PAGE_SIZE_INDEX.CUSTOM Then
            Me.PnlPageCustom.Enabled = True
        Else
            Me.PnlPageCustom.Enabled = False
        End If

        ' pageSizeIndex must lie within pageSizes, or this indexing throws.
        Dim page As Size = Me.pageSizes(Me.pageSizeIndex)

        ' In landscape, width and height are swapped for display, so A4 shows 297 by 210. Image 1
        ' of ImageListPaper is the landscape preview and image 0 the portrait one.
        If pageLandscape = True Then
            ' Each assignment raises NumCustomSize_ValueChanged. For the custom size, the stored
            ' value mixes the new width with the old height until the second assignment runs.
            NumCustomWidth.Value = CInt(Math.Round(page.Height / 3.937, 0))
            NumCustomHeight.Value = CInt(Math.Round(page.Width / 3.937, 0))
            Me.PnlPreview.BackgroundImage = Me.ImageListPaper.Images(1)
        Else
            NumCustomWidth.Value = CInt(Math.Round(page.Width / 3.937, 0))
            NumCustomHeight.Value = CInt(Math.Round(page.Height / 3.937, 0))
            Me.PnlPreview.BackgroundImage = Me.ImageListPaper.Images(0)
        End If
    End Sub

    ''' <summary>
    ''' Imposta le misure del formato personalizzato
    ''' </summary>
    Private Sub NumCustomSize_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NumCustomWidth.ValueChanged, NumCustomHeight.ValueChanged
        ' Preset sizes never change here; the controls write back only into the custom slot.
        If pageSizeIndex = PAGE_SIZE_INDEX.CUSTOM Then
            Dim Width As Integer = CInt(Math.Round(NumCustomWidth.Value * 3.937, 0))
            Dim Height As Integer = CInt(Math.Round(NumCustomHeight.Value * 3.937, 0))
            ' The values are swapped back so the slot stays unrotated. For example, landscape
            ' controls of 300 by 200 mm store Width = round(200 × 3.937) = 787 and Height = 1181.
            If pageLandscape = True Then
                pageSizes(PAGE_SIZE_INDEX.CUSTOM).Width = Height
                pageSizes(PAGE_SIZE_INDEX.CUSTOM).Height = Width
            Else
                pageSizes(PAGE_SIZE_INDEX.CUSTOM).Width = Width
                pageSizes(PAGE_SIZE_INDEX.CUSTOM).Height = Height
            End If
        End If
    End Sub

    ''' <summary>
    ''' Controlla che i margini rientrino nel foglio (sinistro)
    ''' </summary>
    Private Sub NumMarginLeft_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NumMarginLeft.ValueChanged
        Dim lValue As Integer = CInt(Math.Round(NumMarginLeft.Value * 3.937, 0))
        Dim rValue As Integer = CInt(Math.Round(NumMarginRight.Value * 3.937, 0))
        Dim width As Integer = Me.pageSizes(Me.pageSizeIndex).Width
        Dim height As Integer = Me.pageSizes(Me.pageSizeIndex).Height

        ' Left and right margins run along the displayed width, which in landscape is the stored
        ' Height.
        If Me.pageLandscape = True Then
            width = Me.pageSizes(Me.pageSizeIndex).Height
            height = Me.pageSizes(Me.pageSizeIndex).Width
        End If

        ' For example, A4 portrait has width 827, a 200 mm right margin is 787 and a 20 mm left
        ' margin is 79. Since 866 > 827, the left margin becomes 40 and the control is set to 10
        ' mm. That assignment re-enters this handler, which stores 39 before this call resumes and
        ' stores 40.
        If lValue + rValue > width Then
            lValue = width - rValue
            Me.NumMarginLeft.Value = CInt(Math.Round(lValue / 3.937, 0))
        End If
        Me.pageMargins.Left = lValue
    End Sub

    ''' <summary>
    ''' Controlla che i margini rientrino nel foglio (destro)
    ''' </summary>
    Private Sub NumMarginRight_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NumMarginRight.ValueChanged
        Dim lValue As Integer = CInt(Math.Round(Me.NumMarginLeft.Value * 3.937, 0))
        Dim rValue As Integer = CInt(Math.Round(Me.NumMarginRight.Value * 3.937, 0))
        Dim width As Integer = Me.pageSizes(Me.pageSizeIndex).Width
        Dim height As Integer = Me.pageSizes(Me.pageSizeIndex).Height

        If Me.pageLandscape = True Then
            width = Me.pageSizes(Me.pageSizeIndex).Height
            height = Me.pageSizes(Me.pageSizeIndex).Width
        End If

        ' This follows the same rule as the left margin, but here the left margin is kept and the
        ' right one is cut to whatever width remains.
        If lValue + rValue > width Then
            rValue = width - lValue
            Me.NumMarginRight.Value = CInt(Math.Round(rValue / 3.937, 0))
        End If
        Me.pageMargins.Right = rValue
    End Sub

    ''' <summary>
    ''' Controlla che i margini rientrino nel foglio (superiore)
    ''' </summary>
    Private Sub NumMarginTop_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NumMarginTop.ValueChanged
        Dim tValue As Integer = CInt(Math.Round(Me.NumMarginTop.Value * 3.937, 0))
        Dim bValue As Integer = CInt(Math.Round(Me.NumMarginBottom.Value * 3.937, 0))
        Dim width As Integer = Me.pageSizes(Me.pageSizeIndex).Width
        Dim height As Integer = Me.pageSizes(Me.pageSizeIndex).Height

        If Me.pageLandscape = True Then
            width = Me.pageSizes(Me.pageSizeIndex).Height
            height = Me.pageSizes(Me.pageSizeIndex).Width
        End If

        ' Top and bottom margins run along the displayed height, which in landscape is the stored
        ' Width.
        If tValue + bValue > height Then
            tValue = height - bValue
            Me.NumMarginTop.Value = CInt(Math.Round(tValue / 3.937, 0))
        End If
        Me.pageMargins.Top = tValue
    End Sub

    ''' <summary>
    ''' Controlla che i margini rientrino nel foglio (inferiore)
    ''' </summary>
    Private Sub NumMarginBottom_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NumMarginBottom.ValueChanged
        Dim tValue As Integer = CInt(Math.Round(Me.NumMarginTop.Value * 3.937, 0))
        Dim bValue As Integer = CInt(Math.Round(Me.NumMarginBottom.Value * 3.937, 0))
        Dim width As Integer = Me.pageSizes(Me.pageSizeIndex).Width
        Dim height As Integer = Me.pageSizes(Me.pageSizeIndex).Height

        If Me.pageLandscape = True Then
            width = Me.pageSizes(Me.pageSizeIndex).Height
            height = Me.pageSizes(Me.pageSizeIndex).Width
        End If

        ' The top margin is kept and the bottom one is reduced so that the sum fits the displayed
        ' height.
        If tValue + bValue > height Then
            bValue = height - tValue
            Me.NumMarginBottom.Value = CInt(Math.Round(bValue / 3.937, 0))
        End If
        Me.pageMargins.Bottom = bValue
    End Sub

    ''' <summary>
    ''' Imposta la grandezza del testo
    ''' </summary>
    Private Sub TrackBarZoom_Scroll(ByVal sender As Object, ByVal e As System.EventArgs) Handles TrackBarZoom.Scroll
        ' Dividing an Integer with / gives a Double in VB, so a value of 12 yields 1.2 rather than
        ' a truncated 1.
        pageZoom = CSng(TrackBarZoom.Value / 10)
    End Sub

#End Region

End Class
