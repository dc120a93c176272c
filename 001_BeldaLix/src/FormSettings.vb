''' <summary>
''' A modal settings dialog for language, printer, page and database options, the theme, snapshots
''' and which data columns are visible, whose code-column checkbox labels can be replaced by
''' user-typed aliases. The constructor sets every caption through TranslateControls, Load clears
''' both result flags and applies the aliases, and only then attaches the language handler. The
''' database sub-dialog saves its changes straight away and records in restartApplication or
''' dbParametersChanged what kind of change was saved. After ShowDialog returns, the caller reads
''' those flags through the two read-only properties; pressing OK or Cancel only sets DialogResult
''' and leaves the flags as they are.
''' </summary>
Public Class FormSettings

    ''' <summary>
    ''' True once remote database connection values have been changed and saved; those values have
    ''' already been written to settings, whichever button then closes this dialog.
    ''' </summary>
    Public ReadOnly Property SaveAndRestartIsRequired As Boolean
        Get
            Return restartApplication
        End Get
    End Property
    ''' <summary>
    ''' True when only the record-count limit was changed and saved, while the remote connection
    ''' values stayed the same.
    ''' </summary>
    Public ReadOnly Property DatabaseParametersChanged As Boolean
        Get
            Return dbParametersChanged
        End Get
    End Property

    Dim dbParametersChanged As Boolean
    Dim restartApplication As Boolean

    Private Sub BtnOk_Click(sender As System.Object, e As System.EventArgs) Handles BtnOk.Click
        ' Setting DialogResult on a modal form already ends ShowDialog, so the caller sees OK;
        ' Close then finishes the shutdown.
        DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub BtnCancel_Click(sender As System.Object, e As System.EventArgs) Handles BtnCancel.Click
        DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    Public Sub New()

        ' Chiamata richiesta da Progettazione Windows Form.
        InitializeComponent()

        ' Aggiungere le eventuali istruzioni di inizializzazione dopo la chiamata a InitializeComponent().
        My.Languages.DebugTranslate(Me)
        ' Captions are set here, before Load, so the alias logic in Load can overwrite the default
        ' code-column labels.
        TranslateControls()
    End Sub

    ''' <summary>
    ''' Sets every visible caption; it is called from the constructor and again after each language
    ''' change, and it puts each code-column checkbox back to its "Codice n" default.
    ''' </summary>
    Private Sub TranslateControls()
        Me.Text = tr("Impostazioni Ixdezo PC Recorder")
        Label1.Text = tr("Lingua:")
        Label2.Text = tr("Stampante:")
        BtnPageSettings.Text = tr("Imposta pagina...")
        BtnDatabaseSettings.Text = tr("Impostazioni database...")
        GroupBox1.Text = tr("Selezione campi visibili")
        ChbShowColumnProgressive.Text = tr("Progressivo")
        ChbShowColumnDateTime.Text = tr("Data/Ora")
        ChbShowColumnWorkstation.Text = tr("Server")
        ChbShowColumnPmu.Text = tr("P.M.U.")
        ChbShowColumnCode_1.Text = tr("Codice 1")
        ChbShowColumnCode_2.Text = tr("Codice 2")
        ChbShowColumnCode_3.Text = tr("Codice 3")
        ChbShowColumnCode_4.Text = tr("Codice 4")
        ChbShowColumnCode_5.Text = tr("Codice 5")
        ChbShowColumnCode_6.Text = tr("Codice 6")
        ChbShowColumnCode_7.Text = tr("Codice 7")
        ChbShowColumnCode_8.Text = tr("Codice 8")
        ChbShowColumnPlatform.Text = tr("N° Bilancia")
        ChbShowColumnNet.Text = tr("Peso Netto")
        ChbShowColumnTare.Text = tr("Tara")
        ChbShowColumnGross.Text = tr("Peso Lordo")
        ChbShowColumnPieces.Text = tr("N° Pezzi")
        ChbShowColumnDevice.Text = tr("Dispositivo")
        ChbShowColumnWidth.Text = tr("Larghezza")
        ChbShowColumnLength.Text = tr("Lunghezza")
        ChbShowColumnHeight.Text = tr("Altezza")
        ChbShowColumnVolume.Text = tr("Volume")
        Label4.Text = tr("Alias codice 2:")
        Label3.Text = tr("Alias codice 1:")
        ChbClearStyle.Text = tr("Tema interfaccia chiaro")
        ChbSnapshots.Text = tr("Mostra istantanee se disponibili")
        BtnCancel.Text = tr("Annulla")
        BtnOk.Text = tr("OK")
    End Sub

    Private Sub FormSettings_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        ' Resetting both flags on each Load means the values read afterwards describe only the
        ' changes made while this dialog was open.
        restartApplication = False
        dbParametersChanged = False


        ' Whatever text the alias box holds when Load runs replaces the default label; this path
        ' does not trim it, while the TextChanged handlers do.
        If Not (TxbAliasCode_1.Text = String.Empty) Then
            ChbShowColumnCode_1.Text = TxbAliasCode_1.Text
        Else
            ChbShowColumnCode_1.Text = tr("Codice 1")
        End If

        If Not (TxbAliasCode_2.Text = String.Empty) Then
            ChbShowColumnCode_2.Text = TxbAliasCode_2.Text
        Else
            ChbShowColumnCode_2.Text = tr("Codice 2")
        End If

        If Not (TxbAliasCode_3.Text = String.Empty) Then
            ChbShowColumnCode_3.Text = TxbAliasCode_3.Text
        Else
            ChbShowColumnCode_3.Text = tr("Codice 3")
        End If

        If Not (TxbAliasCode_4.Text = String.Empty) Then
            ChbShowColumnCode_4.Text = TxbAliasCode_4.Text
        Else
            ChbShowColumnCode_4.Text = tr("Codice 4")
        End If

        If Not (TxbAliasCode_5.Text = String.Empty) Then
            ChbShowColumnCode_5.Text = TxbAliasCode_5.Text
        Else
            ChbShowColumnCode_5.Text = tr("Codice 5")
        End If

        If Not (TxbAliasCode_6.Text = String.Empty) Then
            ChbShowColumnCode_6.Text = TxbAliasCode_6.Text
        Else
            ChbShowColumnCode_6.Text = tr("Codice 6")
        End If

        If Not (TxbAliasCode_7.Text = String.Empty) Then
            ChbShowColumnCode_7.Text = TxbAliasCode_7.Text
        Else
            ChbShowColumnCode_7.Text = tr("Codice 7")
        End If

        If Not (TxbAliasCode_8.Text = String.Empty) Then
            ChbShowColumnCode_8.Text = TxbAliasCode_8.Text
        Else
            ChbShowColumnCode_8.Text = tr("Codice 8")
        End If

        ' The handler is attached only after loading, so any SelectedIndex set during design or
        ' setup does not change the current language or retranslate the form.
        AddHandler CmbLanguage.SelectedIndexChanged, AddressOf CmbLanguage_SelectedIndexChanged
    End Sub

    Private Sub CmbLanguage_SelectedIndexChanged(sender As System.Object, e As System.EventArgs)
        ' The combo index is passed straight through as the language index, so the item order in
        ' CmbLanguage must match the order of My.Languages.List.
        My.Languages.SetCurrent(CmbLanguage.SelectedIndex)
        ' The handler is detached while items and Text are rewritten, so those changes cannot
        ' re-enter it and set the language again.
        RemoveHandler CmbLanguage.SelectedIndexChanged, AddressOf CmbLanguage_SelectedIndexChanged
        TranslateControls()
        ' The combo must hold at least as many items as My.Languages.List, or the item assignment
        ' goes out of range; each item is replaced with the name from the list.
        For i = 0 To My.Languages.List.Count - 1
            CmbLanguage.Items(i) = My.Languages.List(i).Name
        Next
        CmbLanguage.Text = CmbLanguage.SelectedItem.ToString
        AddHandler CmbLanguage.SelectedIndexChanged, AddressOf CmbLanguage_SelectedIndexChanged
    End Sub

    Private Sub ChbClearStyle_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ChbClearStyle.CheckedChanged
        ' The main form is dimmed, recoloured and brought back, with its main layout hidden so it
        ' is not redrawn at each step.
        Me.Cursor = Cursors.WaitCursor
        ' The assignment uses the VB default instance of FormMain, so it is the application's
        ' shared main window that is changed.
        Dim fm As FormMain = FormMain
        Dim opacity As Double = fm.Opacity
        fm.TlpMain.Visible = False
        ' The main form fades in steps of 0.001 with a repaint at each step, so going from 1.0 to
        ' 0.6 takes about 400 redraws; a starting opacity at or below 0.6 skips the fade-out.
        While (fm.Opacity > 0.6)
            fm.Opacity -= 0.001
            fm.Refresh()
        End While
        fm.SetApplicationColor(ChbClearStyle.Checked)
        ' The form fades back up until it reaches the saved opacity, so it ends where it started.
        While (fm.Opacity < opacity)
            fm.Opacity += 0.001
            fm.Refresh()
        End While
        fm.TlpMain.Visible = True
        Me.Cursor = Cursors.Default
    End Sub

    Private Sub TxbAliasCode_1_TextChanged(sender As System.Object, e As System.EventArgs) Handles TxbAliasCode_1.TextChanged
        Dim str As String = TxbAliasCode_1.Text
        ' Only space characters are trimmed: "  Lotto " becomes "Lotto", while "   " becomes empty
        ' and restores the default label.
        str = str.TrimStart(" ")
        str = str.TrimEnd(" ")
        If Not (str = String.Empty) Then
            ChbShowColumnCode_1.Text = str
        Else
            ChbShowColumnCode_1.Text = tr("Codice 1")
        End If
    End Sub

    Private Sub TxbAliasCode_2_TextChanged(sender As System.Object, e As System.EventArgs) Handles TxbAliasCode_2.TextChanged
        Dim str As String = TxbAliasCode_2.Text
        str = str.TrimStart(" ")
        str = str.TrimEnd(" ")
        If Not (str = String.Empty) Then
            ChbShowColumnCode_2.Text = str
        Else
            ChbShowColumnCode_2.Text = tr("Codice 2")
        End If
    End Sub

    Private Sub TxbAliasCode_3_TextChanged(sender As System.Object, e As System.EventArgs) Handles TxbAliasCode_3.TextChanged
        Dim str As String = TxbAliasCode_3.Text
        str = str.TrimStart(" ")
        str = str.TrimEnd(" ")
        If Not (str = String.Empty) Then
            ChbShowColumnCode_3.Text = str
        Else
            ChbShowColumnCode_3.Text = tr("Codice 3")
        End If
    End Sub

    Private Sub TxbAliasCode_4_TextChanged(sender As System.Object, e As System.EventArgs) Handles TxbAliasCode_4.TextChanged
        Dim str As String = TxbAliasCode_4.Text
        str = str.TrimStart(" ")
        str = str.TrimEnd(" ")
        If Not (str = String.Empty) Then
            ChbShowColumnCode_4.Text = str
        Else
            ChbShowColumnCode_4.Text = tr("Codice 4")
        End If
    End Sub

    Private Sub TxbAliasCode_5_TextChanged(sender As System.Object, e As System.EventArgs) Handles TxbAliasCode_5.TextChanged
        Dim str As String = TxbAliasCode_5.Text
        str = str.TrimStart(" ")
        str = str.TrimEnd(" ")
        If Not (str = String.Empty) Then
            ChbShowColumnCode_5.Text = str
        Else
            ChbShowColumnCode_5.Text = tr("Codice 5")
        End If
    End Sub

    Private Sub TxbAliasCode_6_TextChanged(sender As System.Object, e As System.EventArgs) Handles TxbAliasCode_6.TextChanged
        Dim str As String = TxbAliasCode_6.Text
        str = str.TrimStart(" ")
        str = str.TrimEnd(" ")
        If Not (str = String.Empty) Then
            ChbShowColumnCode_6.Text = str
        Else
            ChbShowColumnCode_6.Text = tr("Codice 6")
        End If
    End Sub

    Private Sub TxbAliasCode_7_TextChanged(sender As System.Object, e As System.EventArgs) Handles TxbAliasCode_7.TextChanged
        Dim str As String = TxbAliasCode_7.Text
        str = str.TrimStart(" ")
        str = str.TrimEnd(" ")
        If Not (str = String.Empty) Then
            ChbShowColumnCode_7.Text = str
        Else
            ChbShowColumnCode_7.Text = tr("Codice 7")
        End If
    End Sub

    Private Sub TxbAliasCode_8_TextChanged(sender As System.Object, e As System.EventArgs) Handles TxbAliasCode_8.TextChanged
        Dim str As String = TxbAliasCode_8.Text
        str = str.TrimStart(" ")
        str = str.TrimEnd(" ")
        If Not (str = String.Empty) Then
            ChbShowColumnCode_8.Text = str
        Else
            ChbShowColumnCode_8.Text = tr("Codice 8")
        End If
    End Sub

    Private Sub BtnPageSettings_Click(sender As System.Object, e As System.EventArgs) Handles BtnPageSettings.Click
        Dim fps As New FormPageSettings
        ' ShowDialog does not dispose the form, so it is disposed once the dialog closes.
        fps.ShowDialog()
        fps.Dispose()
    End Sub

    Private Sub BtnDatabaseSettings_Click(sender As System.Object, e As System.EventArgs) Handles BtnDatabaseSettings.Click
        ShowDatabaseSettings()
    End Sub

    Private Sub ShowDatabaseSettings()
        Dim frm As New FormDBSettings
        ' Opening the sub-dialog at this form's position places it over the settings window.
        frm.Location = Me.Location

        Dim remEnb As Boolean = My.GlobalSettings.RemoteDatabaseEnabled
        Dim remSrv As String = My.GlobalSettings.RemoteDatabaseServer
        Dim remDb As String = My.GlobalSettings.RemoteDatabaseName
        Dim remUser As String = My.GlobalSettings.RemoteDatabaseUser
        Dim remPw As String = My.GlobalSettings.RemoteDatabasePassword
        ' The stored value is a combo index rather than a record count, so it must lie within the
        ' range of CmbMaxRecords items.
        Dim maxRec As Integer = My.Settings.IndexMaxRecords

        frm.ChbRemoteDatabase.Checked = remEnb
        frm.CmbServer.Text = remSrv
        frm.TxbDatabase.Text = remDb
        frm.TxbUser.Text = remUser
        frm.TxbPassword.Text = remPw
        frm.CmbMaxRecords.SelectedIndex = maxRec

        ' The current values are kept in locals so that after the dialog closes, the new values
        ' can be compared with the old ones to decide what to save.
        frm.ShowDialog()

        If frm.DialogResult = Windows.Forms.DialogResult.OK Then
            ' If any connection value differs, for example only the server, the connection values
            ' and the record limit are all saved and a restart is flagged, while
            ' dbParametersChanged stays False.
            If _
                (Not (frm.ChbRemoteDatabase.Checked = remEnb)) Or _
                (Not (frm.CmbServer.Text = remSrv)) Or _
                (Not (frm.TxbDatabase.Text = remDb)) Or _
                (Not (frm.TxbUser.Text = remUser)) Or _
                (Not (frm.TxbPassword.Text = remPw)) Then

                My.GlobalSettings.RemoteDatabaseEnabled = frm.ChbRemoteDatabase.Checked
                My.GlobalSettings.RemoteDatabaseServer = frm.CmbServer.Text
                My.GlobalSettings.RemoteDatabaseName = frm.TxbDatabase.Text
                My.GlobalSettings.RemoteDatabaseUser = frm.TxbUser.Text
                My.GlobalSettings.RemoteDatabasePassword = frm.TxbPassword.Text
                restartApplication = True
                My.Settings.IndexMaxRecords = frm.CmbMaxRecords.SelectedIndex

                ' Both stores are saved because the connection values are in GlobalSettings, while
                ' the record limit is in My.Settings.
                My.Settings.Save()
                My.GlobalSettings.Save()

            ElseIf Not (frm.CmbMaxRecords.SelectedIndex = maxRec) Then
                My.Settings.IndexMaxRecords = frm.CmbMaxRecords.SelectedIndex
                My.Settings.Save()

                dbParametersChanged = True
            End If
        End If
        ' The sub-dialog is disposed on every path, including Cancel, in which case nothing is
        ' saved and neither flag changes.
        frm.Dispose()

    End Sub

End Class
