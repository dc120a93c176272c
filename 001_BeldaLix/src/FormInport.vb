' Imports package weighing records from a remote SQL Server table into the local Transactions
' table, one batch per run, on a BackgroundWorker. A single shared InportSettings row holds the
' name of the user who holds the module and the progressive of the last imported record
' (StartIndex). That row is read on load and on each TimerReadSettings tick while the form is in
' START, locked for the current user, and released on close. A click on BtnInport goes through
' SetInportStatus and StartInport to DoWork, which loads the settings, builds the connection and
' fills PackageRecord from StartIndex. InportData then converts, deduplicates and inserts each
' row, advancing StartIndex and reporting progress that ProgressChanged turns into currentStatus
' and the bar. When the worker ends, StopInport and UpdateInport run, and TimerRestoreComponents
' later returns the form to START.
Imports System.Security.Cryptography
Imports System.Text
Imports System.Data.SqlClient

Public Class FormInport

    '    +++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++
    '    ++++++++++++++++++++ COSTANTI MODULO ++++++++++++++++++++++++++++++++++
    '    +++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++
    Private Const REMOTE_STRING_CONNECTION_1 As String = "Data Source=<SERVER>;" & _
                                                         "Initial Catalog=<DATABASE>;" & _
                                                         "Integrated Security=SSPI;"
    ''' <summary>
    ''' SQL login template, chosen instead of the first one as soon as a user name is set;
    ''' &lt;USER&gt; and &lt;PASSWORD&gt; are replaced as well.
    ''' </summary>
    Private Const REMOTE_STRING_CONNECTION_2 As String = "Data Source=<SERVER>;" & _
                                                         "Initial Catalog=<DATABASE>;" & _
                                                         "User Id=<USER>;" & _
                                                         "Password=<PASSWORD>;"
    ''' <summary>Identifica lo stato dell'operazione di importazione</summary>
    Enum STATUS
        ''' <summary>
        ''' START is value 0, so it is also the initial value of currentStatus; TimerReadSettings
        ''' re-reads the settings only in this state.
        ''' </summary>
        START
        CONNECTING
        IN_PROGRESS
        IN_ERROR
        ''' <summary>
        ''' STOPPED arrives from InportData when a cancel request is seen between rows.
        ''' </summary>
        STOPPED
        ''' <summary>
        ''' StopInport sets COMPLETED at the end of every run, whatever its outcome, and it lasts
        ''' until TimerRestoreComponents sets START again.
        ''' </summary>
        COMPLETED
    End Enum
    ''' <summary>
    ''' Unità di misura utilizzate per il calcolo del peso netto/tara
    ''' </summary>
    Enum UM
        GR
        KG
    End Enum

    '    +++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++
    '    ++++++++++++++++++++ VARIABILI DI CLASSE +++++++++++++++++++++++++++++++
    '    +++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++
    Dim currentStatus As Integer        'tiene traccia dello stato di avanzamento della procedura di Inport
    ''' <summary>
    ''' A value of 0 or less means no limit: DoWork fills by start position only and InportData
    ''' imports every loaded row.
    ''' </summary>
    Dim maxInportRecords As Integer     'tiene traccia del numero massimo di record da importare per ogni ciclo

    Public Sub New()

        InitializeComponent()

        My.Languages.DebugTranslate(Me)

        ' Every caption and tooltip goes through tr, so the texts below are lookup keys as well as
        ' defaults.
        Me.Text = tr("Importazione dati Bizerba")
        LblExit.Text = tr("Esci")
        LblSettings.Text = tr("Impostazioni")
        BtnInport.Text = tr("Avvia importazione")

        Me.ToolTip1.SetToolTip(Me.LblSettings, tr("Modifica impostazioni per l'importazione..."))
        Me.ToolTip1.SetToolTip(Me.BtnExit, tr("Esci"))

    End Sub

#Region "Form events"

    Private Sub FormInport_FormClosing(ByVal sender As Object, _
        ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing

        ' While Esci is disabled (an import and its update running) the form stays open, as with Esci.
        If Not Me.BtnExit.Enabled Then
            e.Cancel = True
            Exit Sub
        End If

        ' Stopping the poll first keeps a late tick from running InitializeComponents, which would
        ' lock the module again for this user.
        Me.TimerReadSettings.Stop()

        ' The lock is released only when it names this user; a lock held from another computer is
        ' left untouched. When the row is empty UserBusy also returns this user, and SetBusyStatus
        ' then writes nothing because the value does not change.
        If Me.UserBusy = My.User.Name Then
            Me.SetBusyStatus(False)
        End If

    End Sub

    Private Sub FormInport_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load

        'inizializzo le componenti del Form
        Me.InitializeComponents()
        ' Started after the first initialisation; later ticks repeat the lock check, so a lock
        ' released elsewhere shows up without reopening the form.
        Me.TimerReadSettings.Start()

    End Sub

#End Region

#Region "Inport procedure"

    ''' <summary>
    ''' Compone la stringa di connessione al database remoto da cui effettuare
    ''' l'importazione dei dati
    ''' </summary>
    ''' <returns>Stringa da utilizzare per le query di Inport</returns>
    Private Function InportConnectionString() As String
        Dim server As String = My.GlobalSettings.InportDatabaseServer
        Dim database As String = My.GlobalSettings.InportDatabaseName
        Dim username As String = My.GlobalSettings.InportDatabaseUser
        Dim password As String = My.GlobalSettings.InportDatabasePassword
        Dim connectionStr As String

        ' Example: server "SRV", database "DB" and an empty user give "Data Source=SRV;Initial
        ' Catalog=DB;Integrated Security=SSPI;"; with user "imp" and password "x" the second
        ' template gives "...User Id=imp;Password=x;".
        connectionStr = REMOTE_STRING_CONNECTION_1.Replace("<SERVER>", server).Replace("<DATABASE>", database)
        If username <> String.Empty Then
            connectionStr = REMOTE_STRING_CONNECTION_2.Replace("<SERVER>", server).Replace("<DATABASE>", database).Replace("<USER>", username).Replace("<PASSWORD>", password)
        End If

        Return connectionStr
    End Function

    ''' <summary>
    ''' Recupera lo username dell'utente che sta utilizzando il modulo di Inport
    ''' </summary>
    ''' <returns>Username</returns>
    Private Function UserBusy() As String
        ' Defaults to the current user, so a missing row, an empty CurrentUser or any swallowed
        ' exception all read as "free for me".
        Dim username As String = My.User.Name

        'verifico se questo modulo è in uso sullo stesso computer
        'oppure se la risorsa è impegnata nel modulo installato su un altro computer
        Try
            ' Refills from the database on every call, so a lock taken on another computer is
            ' seen; only the first row is considered.
            Me.InportSettingsTableAdapter.Fill(Me.DataSetMain.InportSettings)
            If Me.InportSettingsBindingSource.Count > 0 Then
                Dim CurrentRow As DataRowView = CType(Me.InportSettingsBindingSource(0), DataRowView)
                If CurrentRow.Item("CurrentUser").ToString <> String.Empty Then
                    username = CurrentRow.Item("CurrentUser").ToString
                End If
            End If
        Catch
        End Try

        Return username
    End Function

    ''' <summary>
    ''' Modifica lo status 'In Progress' della procedura in corso
    ''' </summary>
    ''' <param name="busyState">True se il modulo è in uso</param>
    ''' <remarks>Se True:
    ''' - vengono notificati gli utenti che il modulo è IN USE
    ''' Se False:
    ''' - vengono notificati gli utenti che il modulo è disponibile
    ''' </remarks>
    Private Sub SetBusyStatus(ByVal busyState As Boolean)
        ' Keeps exactly one settings row: extra rows are removed from the end, one is added if
        ' none exist, and row 0 is then updated.
        Try
            'cancello la riga aggiunta precedentemente
            While Me.InportSettingsBindingSource.Count > 1
                Me.InportSettingsBindingSource.RemoveAt(Me.InportSettingsBindingSource.Count - 1)
            End While

            'aggiorno il database
            If Me.InportSettingsBindingSource.Count = 0 Then
                Me.InportSettingsBindingSource.AddNew()
            End If

            Dim currentRow As DataRowView = CType(Me.InportSettingsBindingSource(0), DataRowView)
            ' This local shadows the class field of the same name and holds the user string, not
            ' an import state.
            Dim currentStatus As String = currentRow.Item("CurrentUser").ToString
            Dim newStatus As String = String.Empty
            If busyState Then
                newStatus = My.User.Name
            End If

            ' The database is written only when the value changes. Any failure is swallowed, so
            ' callers cannot tell whether the lock was really taken or released.
            If newStatus <> currentStatus Then
                currentRow.Item("CurrentUser") = newStatus

                Me.Validate()
                Me.InportSettingsBindingSource.EndEdit()
                Me.InportSettingsTableAdapter.Update(Me.DataSetMain.InportSettings)
            End If

        Catch
        End Try
    End Sub

    ''' <summary>
    ''' Fornisce l'identificativo dell'ultimo record importato
    ''' </summary>
    ''' <returns>Identificativo dell'ultimo record importato</returns>
    Private Function GetStartIndex() As Integer
        ' Stays 0 when there is no row, the value is DBNull or not numeric, or the fill throws.
        Dim startIndex As Integer = 0

        'recupero l'informazione aggiornata circa l'ultima riga scaricata
        Try
            ' Refilling here picks up values written by another computer or by the last
            ' SetStartIndex call.
            Me.InportSettingsTableAdapter.Fill(Me.DataSetMain.InportSettings)
            If Me.InportSettingsBindingSource.Count > 0 Then
                Dim currentRow As DataRowView = CType(Me.InportSettingsBindingSource(0), DataRowView)
                If (currentRow.Item("StartIndex") IsNot Nothing) AndAlso _
                    (IsNumeric(currentRow.Item("StartIndex"))) Then
                    startIndex = CInt(currentRow.Item("StartIndex"))
                End If
            End If
        Catch
        End Try

        Return startIndex
    End Function

    ''' <summary>
    ''' Aggiorna l'identificativo dell'ultimo record importato
    ''' </summary>
    ''' <param name="index">Nuovo valore</param>
    Private Sub SetStartIndex(ByVal index As Integer)
        'memorizzo l'IdRecord dell'ultima riga inserita
        Try

            'cancello le righe aggiunte precedentemente
            While Me.InportSettingsBindingSource.Count > 1
                Me.InportSettingsBindingSource.RemoveAt(Me.InportSettingsBindingSource.Count - 1)
            End While

            'aggiorno il database
            If Me.InportSettingsBindingSource.Count = 0 Then
                Me.InportSettingsBindingSource.AddNew()
            End If

            ' Row 0 is the same row SetBusyStatus uses, so the lock and the start index share one
            ' record.
            Dim CurrentRow As DataRowView = CType(Me.InportSettingsBindingSource(0), DataRowView)
            ' Holds the progressive of the last processed record; DoWork passes it to the fill
            ' queries, so the next run continues after it. Unlike SetBusyStatus, this calls Update
            ' even when the value is unchanged.
            CurrentRow.Item("StartIndex") = index

            Me.Validate()
            Me.InportSettingsBindingSource.EndEdit()
            Me.InportSettingsTableAdapter.Update(Me.DataSetMain.InportSettings)

        Catch
        End Try
    End Sub

    ''' <summary>
    ''' Svuota la tabella PackageRecord del database remoto e la riempie
    ''' con numRecords record fittizi
    ''' </summary>
    ''' <param name="numRecords">Numero di record da inserire</param>
    Private Sub RiempimentoTabellaInport(ByVal numRecords As Integer)

        'avviso l'utente del tempo di caricamento della tabella
        Me.Cursor = Cursors.WaitCursor

        'Svuotamento temporanea della tabella di PackageRecord
        Try
            ' Empties the remote PackageRecord through its own connection, built from the same
            ' string the import uses.
            Dim dbConnection As New SqlConnection
            Dim dbCommand As New SqlCommand

            dbConnection.ConnectionString = Me.InportConnectionString
            dbConnection.Open()

            Dim sqlCmd As String
            sqlCmd = "DELETE FROM PackageRecord"
            Try
                Dim myCommand As New SqlCommand(sqlCmd, dbConnection)
                Dim myReader As SqlDataReader = myCommand.ExecuteReader(CommandBehavior.KeyInfo)
                myReader.Close()
            Catch ex As Exception
                MsgBox(ex.Message, MsgBoxStyle.Information)
            End Try
            dbConnection.Close()

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Information)
        End Try

        'Caricamento della tabella PackageRecord con numRecords di dati fasulli
        Try
            'carico la tabella con i dati fittizi
            Me.InportTableAdapter.Fill(Me.DataSetInport.PackageRecord)

            ' A numRecords of 0 or less adds no rows.
            For i As Integer = 0 To numRecords - 1
                'imposto i campi della riga da inserire nella tabella temporanea
                Dim CurrentRow As DataRowView = _
                    CType(Me.InportBindingSource.AddNew, DataRowView)
                ' The Id is the Base64 text of the MD5 hash of the loop index, so refilling with
                ' the same count produces the same Ids each time.
                Dim md5Hash() As Byte = New MD5CryptoServiceProvider().ComputeHash(Encoding.UTF8.GetBytes(i.ToString))
                CurrentRow.Item("Id") = Convert.ToBase64String(md5Hash)
                CurrentRow.Item("Timestamp") = Now
                ' For i = 1500 this gives a net value of 11.5 and, two lines below, a tare of 2.5,
                ' both in KG.
                CurrentRow.Item("PrintedNetWeightValue") = 10 + i / 1000
                CurrentRow.Item("PrintedNetWeightUnit") = "KG"
                CurrentRow.Item("BatchNumber") = "LOTTO " & (i + 1)
                CurrentRow.Item("DeviceName") = "CWE"
                CurrentRow.Item("TareValue") = 1 + i / 1000
                CurrentRow.Item("TareUnit") = "KG"
                CurrentRow.Item("ArticleName") = "ARTICOLO " & (i + 1)
                CurrentRow.Item("CreationDate") = Now
                ' Pausing 10 ms per row makes 1000 rows take at least 10 seconds and lets Now
                ' advance between rows.
                Threading.Thread.Sleep(10)
            Next

            Me.Validate()
            Me.InportBindingSource.EndEdit()
            Me.InportTableAdapter.Update(Me.DataSetInport.PackageRecord)

            ' The count covers every row in the binding source: the ones returned by Fill plus the
            ' ones added.
            MsgBox(Me.InportBindingSource.Count & " " & tr("record inseriti") & " .", MsgBoxStyle.Information)

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Information)
        End Try

        'avviso l'utente del tempo di caricamento della tabella
        Me.Cursor = Cursors.Default

    End Sub


#End Region

#Region "Inizializzazione pannello di controllo"

    Private Sub InitializeComponents()
        'azzero l'indicatore di progresso
        Me.PnlProgress.Width = 0

        Me.PnlBorder.Visible = False

        'verifico se il modulo è disponibile o se è già utilizzato da qualcuno
        Dim username As String = Me.UserBusy
        If username <> My.User.Name Then
            Me.BtnInport.Enabled = False
            Me.LblSettings.Enabled = False
            Me.LblStatus.Text = tr("Servizio attualmente occupato dall'utente") & " " & username
        Else
            Try
                My.GlobalSettings.Load()
            Catch ex As Exception
            End Try

            Me.SetBusyStatus(True)

            'inizializzo lo stato dell'inport
            Me.BtnInport.Enabled = True
            Me.LblSettings.Enabled = True
            Me.LblStatus.Text = tr("Indice di partenza:") & " " & Me.GetStartIndex.ToString
        End If

    End Sub

    ''' <summary>
    ''' The same button starts a run and, while one is active, asks for cancellation.
    ''' </summary>
    Private Sub BtnInport_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnInport.Click

        Me.SetInportStatus()

    End Sub

    Private Sub LblSettings_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles LblSettings.Click
        Me.ShowSettings()
    End Sub

    Private Sub SetProgressBar(ByVal percent As Decimal)
        ' Expects a percentage in 0..100, because ProgressChanged has already divided the reported
        ' tenths by 10.
        Const maxWidth = 400

        Me.LblStatus.Text = tr("Importazione dati in corso...  Attendere...")

        'aggiorno il testo della percentuale di progresso
        Me.LblProgress1.Text = "Importazione " & Math.Round(percent, 0).ToString & tr("% completata...")

        'percentuale di completamento della procedura di Inport (0/max width)
        Dim width As Integer = CInt(Math.Round(0.4 * CType(percent * 10, Double), 0))

        ' The width is 4 px per percent: 37.5% gives 0.4 × 375 = 150 px. The clamp keeps values
        ' over 100% at the 400 px limit.
        If width > maxWidth Then
            width = maxWidth
        End If
        Me.PnlProgress.Width = width

    End Sub

    ''' <summary>
    ''' Fa sì che le due label che mostrano lo Status vengano aggiornate
    ''' contemporaneamente
    ''' Modalità di visualizzazione per l'utente
    ''' User Friendly
    ''' </summary>
    Private Sub LblProgress1_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles LblProgress1.TextChanged
        ' Fires on every change to LblProgress1, so code only needs to set one label.
        Me.LblProgress2.Text = Me.LblProgress1.Text
    End Sub

    Private Sub LblSettings_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles LblSettings.MouseEnter
        Me.LblSettings.ForeColor = Color.DodgerBlue
    End Sub

    Private Sub LblSettings_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles LblSettings.MouseLeave
        ' Nothing becomes Color.Empty, which makes the label use its default color again.
        Me.LblSettings.ForeColor = Nothing
    End Sub

    Private Sub TimerReadSettings_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles TimerReadSettings.Tick
        ' Limited to START so that polling never resets the panel during a run or while the
        ' completion message is still shown.
        If Me.currentStatus = STATUS.START Then
            Me.InitializeComponents()
        End If
    End Sub

    Private Sub TimerRestoreComponents_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TimerRestoreComponents.Tick
        ' StopInport starts this timer, so the final message stays visible for one interval before
        ' the next read-settings tick rebuilds the panel.
        Me.currentStatus = STATUS.START
        Me.TimerRestoreComponents.Stop()

        ' Start has no effect if the poll is already running.
        Me.TimerReadSettings.Start()

    End Sub

#End Region

#Region "Operazioni di Inport"

    Private Sub SetInportStatus()

        Select Case Me.currentStatus
            ' Cancellation is only requested here; InportData sees CancellationPending before the
            ' next row and reports STOPPED.
            Case STATUS.CONNECTING, STATUS.IN_PROGRESS
                'Richiede interruzione della connessione
                If InportBackgroundWorker.IsBusy Then
                    Me.InportBackgroundWorker.CancelAsync()
                End If
            ' START, COMPLETED, STOPPED and IN_ERROR all start a new run.
            Case Else
                Me.StartInport()
        End Select
    End Sub

    Private Sub StartInport()

        ' The IsBusy guard prevents a second concurrent run.
        If Not Me.InportBackgroundWorker.IsBusy Then
            'imposta lo stato a 'In progress'
            Me.currentStatus = STATUS.CONNECTING
            ' With Esci disabled, FormClosing cancels every close attempt until StopInport enables
            ' it again.
            Me.BtnExit.Enabled = False

            'disabilito la possibilità a richiamare altre funzioni
            Me.PnlProgress.Width = 0
            Me.PnlBorder.Visible = True
            Me.BtnInport.Text = tr("Interrompi")
            Me.LblProgress1.Text = tr("Importazione") & " 0" & tr("% completata...")
            Me.LblStatus.Text = tr("Connessione al database in corso") & " . . ."

            'Avvio la procedura di importazione
            Me.InportBackgroundWorker.RunWorkerAsync()
        End If

    End Sub

    Private Sub StopInport()

        ' The text depends on the last state reported through ProgressChanged. A run that reported
        ' nothing, for example with zero rows, is still CONNECTING and shows the completed text.
        If Me.currentStatus = STATUS.STOPPED Then
            Me.LblStatus.Text = tr("Operazione interrotta...")
        Else
            If Me.currentStatus = STATUS.IN_ERROR Then
                Me.LblStatus.Text = tr("Problemi durante l'importazione dei dati...")
            Else
                Me.LblStatus.Text = tr("Importazione completata...")
            End If
        End If
        ' Runs before currentStatus becomes COMPLETED so that UpdateInport can still see IN_ERROR.
        Me.UpdateInport()
        Me.currentStatus = STATUS.COMPLETED

        Me.BtnInport.Text = tr("Avvia importazione")
        Me.BtnExit.Enabled = True
        Me.TimerRestoreComponents.Start()

    End Sub

#End Region

#Region "Azzeramento della tabella di Transactions"

    Private Sub UpdateInport()

        Me.Cursor = Cursors.WaitCursor
        Me.BtnInport.Enabled = False

        ' Appended rather than replaced, so the outcome text chosen above stays visible during the
        ' wait.
        Me.LblStatus.Text &= "   " & tr("Aggiornamento dati in corso") & " . . ."
        Me.LblStatus.Refresh()

        Try
            'faccio in modo che il sistema rimanga inattivo 
            'per almeno 4" prima dell'aggiornamento dei dati
            Dim stopTime As Date = Now.AddMilliseconds(4000)
            ' Waits at least 4 s, cycling the trailing dots every 500 ms: the full " . . ." is
            ' removed, then " ." is added one step at a time until " . . ." is complete again.
            ' DoEvents keeps the form painting and responsive during the wait.
            While stopTime > Now
                If Me.LblStatus.Text.EndsWith(" . . .") Then
                    Me.LblStatus.Text = Me.LblStatus.Text.Replace(tr("Aggiornamento dati in corso") & " . . .", _
                                                                  tr("Aggiornamento dati in corso"))
                Else
                    Me.LblStatus.Text &= " ."
                End If

                Application.DoEvents()
                Threading.Thread.Sleep(500)
            End While

            ' Completes the dots so that the Replace below finds the full phrase to remove.
            While Not Me.LblStatus.Text.EndsWith(" . . .")
                Me.LblStatus.Text &= " ."
            End While

            Me.LblStatus.Refresh()

            'effettua il refresh dei dati sul form principale
            FormMain.LoadTransactions()

            ' On error only the progress phrase is removed and the error text stays. STOPPED and
            ' COMPLETED runs both get the success text.
            If Me.currentStatus = STATUS.IN_ERROR Then
                Me.LblStatus.Text = Me.LblStatus.Text.Replace(tr("Aggiornamento dati in corso") & " . . .", "")
            Else
                Me.LblStatus.Text = tr("Operazione terminata con successo...")
            End If

        Catch ex As Exception
            Me.LblStatus.Text = tr("Problemi durante l'aggiornamento dei dati...")
            MsgBox(ex.Message)
        End Try

        Me.BtnInport.Enabled = True
        Me.Cursor = Cursors.Default

    End Sub

#End Region

    Private Sub InportBackgroundWorker_DoWork(ByVal sender As System.Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles InportBackgroundWorker.DoWork

        ' Returns at once if cancellation was requested before the worker started.
        If Not Me.InportBackgroundWorker.CancellationPending Then
        Else
            Exit Sub
        End If

        Try
            ' Settings are reloaded here so that a run uses values saved from the settings dialog
            ' or another computer.
            My.GlobalSettings.Load()

            'Qui leggo dalle impostazioni il MaxNumeroRecordDaImportare
            Me.maxInportRecords = My.GlobalSettings.InportMaxRecords

            'scarico i dati dal database esterno e
            'carico la tabella locale di Inport

            'Connessione al database
            Dim connectionStr As String = Me.InportConnectionString

            ' The adapter connection is closed and reopened only when the connection string
            ' differs from the current one.
            If Me.InportTableAdapter.Connection.ConnectionString <> connectionStr Then
                If Me.InportTableAdapter.Connection.State <> ConnectionState.Closed Then
                    Me.InportTableAdapter.Connection.Close()
                End If

                Me.InportTableAdapter.Connection.ConnectionString = connectionStr
                Me.InportTableAdapter.Connection.Open()
            End If

            Dim startIndex As Integer = GetStartIndex()
            If Me.maxInportRecords > 0 Then
                ' The argument order is the maximum first, then the start index.
                Me.InportTableAdapter.FillByStartAndMax(Me.DataSetInport.PackageRecord, Me.maxInportRecords, startIndex)
            Else
                Me.InportTableAdapter.FillByStartPosition(Me.DataSetInport.PackageRecord, startIndex)
            End If

            'Carico le informazioni relative ai record inseriti 
            'dopo data e ora correnti
            Me.TransactionsBindingSource.Filter = "DateTime > '" & Now & "'"
            ' The filter was set before this fill, so the binding source exposes only transactions
            ' dated after the start of the run until InportData replaces the filter for each row.
            Me.TransactionsTableAdapter.Fill(Me.DataSetMain.Transactions)

            Me.InportData(startIndex)

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Information)
            ' Reports IN_ERROR with 0 progress so that StopInport shows the error text after the
            ' worker completes.
            Me.InportBackgroundWorker.ReportProgress(0, STATUS.IN_ERROR)
            Exit Sub
        End Try

    End Sub

    Private Sub InportBackgroundWorker_ProgressChanged(ByVal sender As Object, ByVal e As System.ComponentModel.ProgressChangedEventArgs) Handles InportBackgroundWorker.ProgressChanged

        'Aggiorna lo stato dell'operazione e la % di avanzamento
        Dim currentStatus As STATUS = CType(e.UserState, STATUS)
        ' Runs on the UI thread and is the only place where the worker's reported states reach the
        ' field.
        Me.currentStatus = currentStatus

        ' The worker reports tenths of a percent, so 375 becomes 37.5.
        Dim currentPercent As Decimal = e.ProgressPercentage / 10
        Me.SetProgressBar(currentPercent)

    End Sub

    Private Sub InportBackgroundWorker_RunWorkerCompleted(ByVal sender As Object, _
                                                          ByVal e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles InportBackgroundWorker.RunWorkerCompleted

        ' Reached whether DoWork finished normally, returned after a cancel or exited on an error.
        Me.StopInport()

    End Sub

    Private Sub InportData(ByVal startIndex As Integer)

        'recupero il numero massimo di record da importare: deve
        'essere il min tra Me.InportBindingSource.Count e Me.maxInportRecords
        Dim numRecords As Integer = Me.InportBindingSource.Count
        ' Example: 2500 loaded rows with a limit of 1000 import 1000 rows; a limit of 0 imports
        ' all 2500.
        If Me.maxInportRecords > 0 And numRecords > Me.maxInportRecords Then
            numRecords = Me.maxInportRecords
        End If

        Dim currentProgress As Integer
        'Scarica i dati dal database per un numero di record massimo pari a 
        'maxInportRecords; se maxInportRecords < = 0 allora scarica tutti i record
        For i As Integer = 0 To numRecords - 1

            ' Cancellation is checked once per row, before any work on it.
            If Not Me.InportBackgroundWorker.CancellationPending Then
                Try
                    'Configurazione della riga da inserire
                    Dim CurrentRow As DataRowView = CType(Me.InportBindingSource(i), DataRowView)
                    Dim timestamp As Date = Now
                    Dim deviceName As String = CurrentRow.Item("DeviceName").ToString
                    ' Assigning Nothing to a Decimal gives 0, so a missing weight or tare imports
                    ' as 0.
                    Dim printedNetWeightValue As Decimal = Nothing
                    Dim tareValue As Decimal = Nothing
                    Dim batchNumber As String = String.Empty
                    Dim articleName As String = String.Empty
                    ' Rows are numbered by position, not by any remote field: with StartIndex 120,
                    ' the first row is progressive 121.
                    Dim progressive As Integer = startIndex + 1 + i

                    If CurrentRow.Item("Timestamp") IsNot DBNull.Value Then
                        timestamp = CType(CurrentRow.Item("Timestamp"), Date)
                    End If

                    If CurrentRow.Item("PrintedNetWeightValue") IsNot DBNull.Value Then
                        printedNetWeightValue = CType(CurrentRow.Item("PrintedNetWeightValue"), Decimal)
                    End If

                    If CurrentRow.Item("PrintedNetWeightUnit") IsNot DBNull.Value Then
                        ' Only the literal "G" is converted, for example 2500 G becomes 2.5. Every
                        ' other unit string, including "KG", is kept unchanged.
                        If CurrentRow.Item("PrintedNetWeightUnit").ToString = "G" Then
                            'conversione in Kg
                            printedNetWeightValue /= 1000
                        End If
                    End If

                    If CurrentRow.Item("TareValue") IsNot DBNull.Value Then
                        tareValue = CType(CurrentRow.Item("TareValue"), Decimal)
                    End If

                    If CurrentRow.Item("TareUnit") IsNot DBNull.Value Then
                        If CurrentRow.Item("TareUnit").ToString = "G" Then
                            'conversione in Kg
                            tareValue /= 1000
                        End If
                    End If

                    Dim lenField As Integer
                    lenField = Me.DataSetMain.Transactions.Code_1Column.MaxLength
                    ' The article name is cut to the MaxLength of Code_1 so the insert does not
                    ' exceed the column; the batch number is handled the same way for Code_2.
                    If CurrentRow.Item("ArticleName").ToString.Length > lenField Then
                        articleName = CurrentRow.Item("ArticleName").ToString.Substring(0, lenField)
                    Else
                        articleName = CurrentRow.Item("ArticleName").ToString
                    End If

                    lenField = Me.DataSetMain.Transactions.Code_2Column.MaxLength
                    If CurrentRow.Item("BatchNumber").ToString.Length > lenField Then
                        batchNumber = CurrentRow.Item("BatchNumber").ToString.Substring(0, lenField)
                    Else
                        batchNumber = CurrentRow.Item("BatchNumber").ToString
                    End If


                    'verifico se il record è già stato inserito
                    Me.TransactionsBindingSource.Filter = "(Progressive = " & progressive & _
                        ") AND " & _
                        "(Device LIKE '" & deviceName.Replace("'", "''") & "')"

                    'inserisco il nuovo record
                    If Me.TransactionsBindingSource.Count = 0 Then
                    ' A row is inserted only when no transaction has the same progressive and
                    ' device. Apostrophes in the device name are doubled to fit the filter
                    ' literal, and a duplicate still advances StartIndex.
                    Dim NewRow As DataRowView = CType(Me.TransactionsBindingSource.AddNew, DataRowView)
                    NewRow.Item("DateTime") = timestamp
                    NewRow.Item("Net") = printedNetWeightValue
                    NewRow.Item("Tare") = tareValue
                    ' Gross is net plus tare, both in the same units after the conversion: 9.5 +
                    ' 0.5 = 10.
                    NewRow.Item("Gross") = printedNetWeightValue + tareValue
                    NewRow.Item("Code_1") = articleName
                    NewRow.Item("Code_2") = batchNumber
                    NewRow.Item("Progressive") = progressive
                    NewRow.Item("Platform") = 1
                    NewRow.Item("Pieces") = 0
                    NewRow.Item("Pmu") = 0
                    NewRow.Item("Device") = deviceName
                    NewRow.Item("Workstation") = My.Computer.Name 'indica la postazione da cui è stata eseguita la richiesta

                    Me.TransactionsBindingSource.EndEdit()
                    ' Each row is stored before StartIndex moves past it.
                    Me.TransactionsTableAdapter.Update(Me.DataSetMain.Transactions)
                    End If
                    ' Saved after every row, so a cancel or error lets the next run resume right
                    ' after the last processed record.
                    Me.SetStartIndex(progressive)
                    My.GlobalSettings.Save()

                    ' Progress is measured in tenths of a percent: with 8 rows and i = 2, 12.5 × 3
                    ' × 10 = 375, shown as 37.5%. A report is sent only when the value changes.
                    Dim newProgress As Integer = CInt(Math.Round(CDec(100 / numRecords) * (i + 1) * 10, 0))
                    If currentProgress <> newProgress Then
                        currentProgress = newProgress
                        Me.InportBackgroundWorker.ReportProgress(newProgress, STATUS.IN_PROGRESS)
                    End If

                Catch ex As Exception
                    ' The first failing row ends the loop, keeps the last progress value and logs
                    ' the exception.
                    Me.InportBackgroundWorker.ReportProgress(currentProgress, STATUS.IN_ERROR)
                    WriteLog(ex)
                    Exit For
                End Try
            Else
                ' The rows before this one are already stored and StartIndex has moved past them.
                Me.InportBackgroundWorker.ReportProgress(currentProgress, STATUS.STOPPED)
                Exit Sub
            End If
        Next

    End Sub

    Private Sub ShowSettings()
        ' Settings cannot be opened while a run is connecting or in progress.
        If Me.currentStatus = STATUS.CONNECTING Or Me.currentStatus = STATUS.IN_PROGRESS Then
            Exit Sub
        End If

        Dim settingsForm As New FormInportSettings
        settingsForm.Location = Me.Location

        My.GlobalSettings.Load()
        ' The dialog shows the current start index, so changing it makes the next run skip ahead
        ' or repeat records.
        settingsForm.NumLastIndex.Value = GetStartIndex()
        settingsForm.CmbServer.Text = My.GlobalSettings.InportDatabaseServer
        settingsForm.TxbDatabase.Text = My.GlobalSettings.InportDatabaseName
        settingsForm.TxbUser.Text = My.GlobalSettings.InportDatabaseUser
        settingsForm.TxbPassword.Text = My.GlobalSettings.InportDatabasePassword

        ' Any value other than the four listed, including 0, selects the last item, which maps
        ' back to 0, meaning no limit, on save.
        Select Case My.GlobalSettings.InportMaxRecords
            Case 1000
                settingsForm.CmbMaxRecords.SelectedIndex = 0
            Case 10000
                settingsForm.CmbMaxRecords.SelectedIndex = 1
            Case 100000
                settingsForm.CmbMaxRecords.SelectedIndex = 2
            Case 1000000
                settingsForm.CmbMaxRecords.SelectedIndex = 3
            Case Else
                settingsForm.CmbMaxRecords.SelectedIndex = settingsForm.CmbMaxRecords.Items.Count - 1
        End Select

        settingsForm.ShowDialog()

        If settingsForm.DialogResult = Windows.Forms.DialogResult.OK Then
            ' The start index goes to the shared settings row, while the other values go to
            ' GlobalSettings and are saved below.
            Me.SetStartIndex(CInt(settingsForm.NumLastIndex.Value))

            My.GlobalSettings.InportDatabaseServer = settingsForm.CmbServer.Text
            My.GlobalSettings.InportDatabaseName = settingsForm.TxbDatabase.Text
            My.GlobalSettings.InportDatabaseUser = settingsForm.TxbUser.Text
            My.GlobalSettings.InportDatabasePassword = settingsForm.TxbPassword.Text
            Select Case settingsForm.CmbMaxRecords.SelectedIndex
                Case 0
                    My.GlobalSettings.InportMaxRecords = 1000
                Case 1
                    My.GlobalSettings.InportMaxRecords = 10000
                Case 2
                    My.GlobalSettings.InportMaxRecords = 100000
                Case 3
                    My.GlobalSettings.InportMaxRecords = 1000000
                Case Else
                    My.GlobalSettings.InportMaxRecords = 0
            End Select

            My.GlobalSettings.Save()

            'inizializzo le componenti del Form
            Me.InitializeComponents()
        End If
        ' The dialog is disposed whatever result it returned.
        settingsForm.Dispose()

    End Sub

End Class
