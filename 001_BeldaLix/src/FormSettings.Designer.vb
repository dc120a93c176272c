<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormSettings
    Inherits System.Windows.Forms.Form

    'Form esegue l'override del metodo Dispose per pulire l'elenco dei componenti.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Richiesto da Progettazione Windows Form
    Private components As System.ComponentModel.IContainer

    'NOTA: la procedura che segue è richiesta da Progettazione Windows Form
    'Può essere modificata in Progettazione Windows Form.  
    'Non modificarla mediante l'editor del codice.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.BtnOk = New System.Windows.Forms.Button()
        Me.BtnCancel = New System.Windows.Forms.Button()
        Me.ChbClearStyle = New System.Windows.Forms.CheckBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.TxbAliasCode_1 = New System.Windows.Forms.TextBox()
        Me.TxbAliasCode_2 = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.ChbShowColumnProgressive = New System.Windows.Forms.CheckBox()
        Me.ChbShowColumnDateTime = New System.Windows.Forms.CheckBox()
        Me.ChbShowColumnPmu = New System.Windows.Forms.CheckBox()
        Me.ChbShowColumnPlatform = New System.Windows.Forms.CheckBox()
        Me.ChbShowColumnNet = New System.Windows.Forms.CheckBox()
        Me.ChbShowColumnTare = New System.Windows.Forms.CheckBox()
        Me.ChbShowColumnGross = New System.Windows.Forms.CheckBox()
        Me.ChbShowColumnPieces = New System.Windows.Forms.CheckBox()
        Me.ChbShowColumnVolume = New System.Windows.Forms.CheckBox()
        Me.ChbShowColumnCode_2 = New System.Windows.Forms.CheckBox()
        Me.ChbShowColumnHeight = New System.Windows.Forms.CheckBox()
        Me.ChbShowColumnCode_1 = New System.Windows.Forms.CheckBox()
        Me.ChbShowColumnWidth = New System.Windows.Forms.CheckBox()
        Me.ChbShowColumnDevice = New System.Windows.Forms.CheckBox()
        Me.ChbShowColumnLength = New System.Windows.Forms.CheckBox()
        Me.ChbShowColumnWorkstation = New System.Windows.Forms.CheckBox()
        Me.BtnDatabaseSettings = New System.Windows.Forms.Button()
        Me.BtnPageSettings = New System.Windows.Forms.Button()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.CmbPrinter = New System.Windows.Forms.ComboBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.CmbLanguage = New System.Windows.Forms.ComboBox()
        Me.ChbSnapshots = New System.Windows.Forms.CheckBox()
        Me.TxbAliasCode_3 = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.TxbAliasCode_4 = New System.Windows.Forms.TextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.TxbAliasCode_5 = New System.Windows.Forms.TextBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.TxbAliasCode_6 = New System.Windows.Forms.TextBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.TxbAliasCode_7 = New System.Windows.Forms.TextBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.TxbAliasCode_8 = New System.Windows.Forms.TextBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.ChbShowColumnCode_3 = New System.Windows.Forms.CheckBox()
        Me.ChbShowColumnCode_4 = New System.Windows.Forms.CheckBox()
        Me.ChbShowColumnCode_5 = New System.Windows.Forms.CheckBox()
        Me.ChbShowColumnCode_6 = New System.Windows.Forms.CheckBox()
        Me.ChbShowColumnCode_7 = New System.Windows.Forms.CheckBox()
        Me.ChbShowColumnCode_8 = New System.Windows.Forms.CheckBox()
        Me.GroupBox1.SuspendLayout()
        Me.TableLayoutPanel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'BtnOk
        '
        Me.BtnOk.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnOk.Location = New System.Drawing.Point(447, 451)
        Me.BtnOk.Name = "BtnOk"
        Me.BtnOk.Size = New System.Drawing.Size(95, 24)
        Me.BtnOk.TabIndex = 0
        Me.BtnOk.Text = "OK"
        '
        'BtnCancel
        '
        Me.BtnCancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.BtnCancel.Location = New System.Drawing.Point(340, 451)
        Me.BtnCancel.Name = "BtnCancel"
        Me.BtnCancel.Size = New System.Drawing.Size(95, 24)
        Me.BtnCancel.TabIndex = 38
        Me.BtnCancel.Text = "Annulla"
        '
        'ChbClearStyle
        '
        Me.ChbClearStyle.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ChbClearStyle.AutoSize = True
        Me.ChbClearStyle.Location = New System.Drawing.Point(296, 103)
        Me.ChbClearStyle.Name = "ChbClearStyle"
        Me.ChbClearStyle.Size = New System.Drawing.Size(137, 17)
        Me.ChbClearStyle.TabIndex = 10
        Me.ChbClearStyle.Text = "Tema interfaccia chiaro"
        Me.ChbClearStyle.UseVisualStyleBackColor = True
        '
        'Label3
        '
        Me.Label3.AutoEllipsis = True
        Me.Label3.Location = New System.Drawing.Point(20, 105)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(76, 13)
        Me.Label3.TabIndex = 6
        Me.Label3.Text = "Alias codice 1:"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'TxbAliasCode_1
        '
        Me.TxbAliasCode_1.Location = New System.Drawing.Point(100, 101)
        Me.TxbAliasCode_1.MaxLength = 20
        Me.TxbAliasCode_1.Name = "TxbAliasCode_1"
        Me.TxbAliasCode_1.Size = New System.Drawing.Size(160, 20)
        Me.TxbAliasCode_1.TabIndex = 3
        '
        'TxbAliasCode_2
        '
        Me.TxbAliasCode_2.Location = New System.Drawing.Point(100, 131)
        Me.TxbAliasCode_2.MaxLength = 20
        Me.TxbAliasCode_2.Name = "TxbAliasCode_2"
        Me.TxbAliasCode_2.Size = New System.Drawing.Size(160, 20)
        Me.TxbAliasCode_2.TabIndex = 4
        '
        'Label4
        '
        Me.Label4.AutoEllipsis = True
        Me.Label4.Location = New System.Drawing.Point(20, 135)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(76, 13)
        Me.Label4.TabIndex = 7
        Me.Label4.Text = "Alias codice 2:"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'GroupBox1
        '
        Me.GroupBox1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox1.Controls.Add(Me.TableLayoutPanel1)
        Me.GroupBox1.Location = New System.Drawing.Point(12, 265)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(530, 170)
        Me.GroupBox1.TabIndex = 15
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Selezione campi visibili"
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TableLayoutPanel1.ColumnCount = 4
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 25.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 25.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 25.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 25.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.ChbShowColumnProgressive, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.ChbShowColumnDateTime, 1, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.ChbShowColumnCode_1, 0, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.ChbShowColumnCode_2, 0, 3)
        Me.TableLayoutPanel1.Controls.Add(Me.ChbShowColumnCode_3, 0, 4)
        Me.TableLayoutPanel1.Controls.Add(Me.ChbShowColumnCode_4, 0, 5)
        Me.TableLayoutPanel1.Controls.Add(Me.ChbShowColumnCode_5, 1, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.ChbShowColumnCode_6, 1, 3)
        Me.TableLayoutPanel1.Controls.Add(Me.ChbShowColumnCode_7, 1, 4)
        Me.TableLayoutPanel1.Controls.Add(Me.ChbShowColumnCode_8, 1, 5)
        Me.TableLayoutPanel1.Controls.Add(Me.ChbShowColumnTare, 2, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.ChbShowColumnLength, 2, 5)
        Me.TableLayoutPanel1.Controls.Add(Me.ChbShowColumnWidth, 2, 4)
        Me.TableLayoutPanel1.Controls.Add(Me.ChbShowColumnNet, 1, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.ChbShowColumnGross, 0, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.ChbShowColumnPlatform, 2, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.ChbShowColumnVolume, 2, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.ChbShowColumnHeight, 2, 3)
        Me.TableLayoutPanel1.Controls.Add(Me.ChbShowColumnWorkstation, 3, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.ChbShowColumnDevice, 3, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.ChbShowColumnPmu, 3, 4)
        Me.TableLayoutPanel1.Controls.Add(Me.ChbShowColumnPieces, 3, 5)
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(12, 19)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 6
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 16.66667!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 16.66667!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 16.66667!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 16.66667!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 16.66667!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 16.66667!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(512, 145)
        Me.TableLayoutPanel1.TabIndex = 15
        '
        'ChbShowColumnProgressive
        '
        Me.ChbShowColumnProgressive.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.ChbShowColumnProgressive.AutoSize = True
        Me.ChbShowColumnProgressive.Location = New System.Drawing.Point(3, 3)
        Me.ChbShowColumnProgressive.Name = "ChbShowColumnProgressive"
        Me.ChbShowColumnProgressive.Size = New System.Drawing.Size(81, 17)
        Me.ChbShowColumnProgressive.TabIndex = 16
        Me.ChbShowColumnProgressive.Text = "Progressivo"
        Me.ChbShowColumnProgressive.UseVisualStyleBackColor = True
        '
        'ChbShowColumnDateTime
        '
        Me.ChbShowColumnDateTime.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.ChbShowColumnDateTime.AutoSize = True
        Me.ChbShowColumnDateTime.Location = New System.Drawing.Point(131, 3)
        Me.ChbShowColumnDateTime.Name = "ChbShowColumnDateTime"
        Me.ChbShowColumnDateTime.Size = New System.Drawing.Size(71, 17)
        Me.ChbShowColumnDateTime.TabIndex = 22
        Me.ChbShowColumnDateTime.Text = "Data/Ora"
        Me.ChbShowColumnDateTime.UseVisualStyleBackColor = True
        '
        'ChbShowColumnPmu
        '
        Me.ChbShowColumnPmu.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.ChbShowColumnPmu.AutoSize = True
        Me.ChbShowColumnPmu.Location = New System.Drawing.Point(387, 99)
        Me.ChbShowColumnPmu.Name = "ChbShowColumnPmu"
        Me.ChbShowColumnPmu.Size = New System.Drawing.Size(59, 17)
        Me.ChbShowColumnPmu.TabIndex = 36
        Me.ChbShowColumnPmu.Text = "P.M.U."
        Me.ChbShowColumnPmu.UseVisualStyleBackColor = True
        '
        'ChbShowColumnPlatform
        '
        Me.ChbShowColumnPlatform.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.ChbShowColumnPlatform.AutoSize = True
        Me.ChbShowColumnPlatform.Location = New System.Drawing.Point(259, 3)
        Me.ChbShowColumnPlatform.Name = "ChbShowColumnPlatform"
        Me.ChbShowColumnPlatform.Size = New System.Drawing.Size(78, 17)
        Me.ChbShowColumnPlatform.TabIndex = 28
        Me.ChbShowColumnPlatform.Text = "N° Bilancia"
        Me.ChbShowColumnPlatform.UseVisualStyleBackColor = True
        '
        'ChbShowColumnNet
        '
        Me.ChbShowColumnNet.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.ChbShowColumnNet.AutoSize = True
        Me.ChbShowColumnNet.Location = New System.Drawing.Point(131, 27)
        Me.ChbShowColumnNet.Name = "ChbShowColumnNet"
        Me.ChbShowColumnNet.Size = New System.Drawing.Size(79, 17)
        Me.ChbShowColumnNet.TabIndex = 23
        Me.ChbShowColumnNet.Text = "Peso Netto"
        Me.ChbShowColumnNet.UseVisualStyleBackColor = True
        '
        'ChbShowColumnTare
        '
        Me.ChbShowColumnTare.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.ChbShowColumnTare.AutoSize = True
        Me.ChbShowColumnTare.Location = New System.Drawing.Point(259, 27)
        Me.ChbShowColumnTare.Name = "ChbShowColumnTare"
        Me.ChbShowColumnTare.Size = New System.Drawing.Size(48, 17)
        Me.ChbShowColumnTare.TabIndex = 29
        Me.ChbShowColumnTare.Text = "Tara"
        Me.ChbShowColumnTare.UseVisualStyleBackColor = True
        '
        'ChbShowColumnGross
        '
        Me.ChbShowColumnGross.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.ChbShowColumnGross.AutoSize = True
        Me.ChbShowColumnGross.Location = New System.Drawing.Point(3, 27)
        Me.ChbShowColumnGross.Name = "ChbShowColumnGross"
        Me.ChbShowColumnGross.Size = New System.Drawing.Size(80, 17)
        Me.ChbShowColumnGross.TabIndex = 17
        Me.ChbShowColumnGross.Text = "Peso Lordo"
        Me.ChbShowColumnGross.UseVisualStyleBackColor = True
        '
        'ChbShowColumnPieces
        '
        Me.ChbShowColumnPieces.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.ChbShowColumnPieces.AutoSize = True
        Me.ChbShowColumnPieces.Location = New System.Drawing.Point(387, 124)
        Me.ChbShowColumnPieces.Name = "ChbShowColumnPieces"
        Me.ChbShowColumnPieces.Size = New System.Drawing.Size(66, 17)
        Me.ChbShowColumnPieces.TabIndex = 37
        Me.ChbShowColumnPieces.Text = "N° Pezzi"
        Me.ChbShowColumnPieces.UseVisualStyleBackColor = True
        '
        'ChbShowColumnVolume
        '
        Me.ChbShowColumnVolume.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.ChbShowColumnVolume.AutoSize = True
        Me.ChbShowColumnVolume.Location = New System.Drawing.Point(259, 51)
        Me.ChbShowColumnVolume.Name = "ChbShowColumnVolume"
        Me.ChbShowColumnVolume.Size = New System.Drawing.Size(61, 17)
        Me.ChbShowColumnVolume.TabIndex = 30
        Me.ChbShowColumnVolume.Text = "Volume"
        Me.ChbShowColumnVolume.UseVisualStyleBackColor = True
        '
        'ChbShowColumnCode_2
        '
        Me.ChbShowColumnCode_2.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.ChbShowColumnCode_2.AutoSize = True
        Me.ChbShowColumnCode_2.Location = New System.Drawing.Point(3, 75)
        Me.ChbShowColumnCode_2.Name = "ChbShowColumnCode_2"
        Me.ChbShowColumnCode_2.Size = New System.Drawing.Size(63, 17)
        Me.ChbShowColumnCode_2.TabIndex = 19
        Me.ChbShowColumnCode_2.Text = "Code_2"
        Me.ChbShowColumnCode_2.UseVisualStyleBackColor = True
        '
        'ChbShowColumnHeight
        '
        Me.ChbShowColumnHeight.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.ChbShowColumnHeight.AutoSize = True
        Me.ChbShowColumnHeight.Location = New System.Drawing.Point(259, 75)
        Me.ChbShowColumnHeight.Name = "ChbShowColumnHeight"
        Me.ChbShowColumnHeight.Size = New System.Drawing.Size(60, 17)
        Me.ChbShowColumnHeight.TabIndex = 31
        Me.ChbShowColumnHeight.Text = "Altezza"
        Me.ChbShowColumnHeight.UseVisualStyleBackColor = True
        '
        'ChbShowColumnCode_1
        '
        Me.ChbShowColumnCode_1.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.ChbShowColumnCode_1.AutoSize = True
        Me.ChbShowColumnCode_1.Location = New System.Drawing.Point(3, 51)
        Me.ChbShowColumnCode_1.Name = "ChbShowColumnCode_1"
        Me.ChbShowColumnCode_1.Size = New System.Drawing.Size(63, 17)
        Me.ChbShowColumnCode_1.TabIndex = 18
        Me.ChbShowColumnCode_1.Text = "Code_1"
        Me.ChbShowColumnCode_1.UseVisualStyleBackColor = True
        '
        'ChbShowColumnWidth
        '
        Me.ChbShowColumnWidth.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.ChbShowColumnWidth.AutoSize = True
        Me.ChbShowColumnWidth.Location = New System.Drawing.Point(259, 99)
        Me.ChbShowColumnWidth.Name = "ChbShowColumnWidth"
        Me.ChbShowColumnWidth.Size = New System.Drawing.Size(75, 17)
        Me.ChbShowColumnWidth.TabIndex = 32
        Me.ChbShowColumnWidth.Text = "Larghezza"
        Me.ChbShowColumnWidth.UseVisualStyleBackColor = True
        '
        'ChbShowColumnDevice
        '
        Me.ChbShowColumnDevice.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.ChbShowColumnDevice.AutoSize = True
        Me.ChbShowColumnDevice.Location = New System.Drawing.Point(387, 27)
        Me.ChbShowColumnDevice.Name = "ChbShowColumnDevice"
        Me.ChbShowColumnDevice.Size = New System.Drawing.Size(77, 17)
        Me.ChbShowColumnDevice.TabIndex = 35
        Me.ChbShowColumnDevice.Text = "Dispositivo"
        Me.ChbShowColumnDevice.UseVisualStyleBackColor = True
        '
        'ChbShowColumnLength
        '
        Me.ChbShowColumnLength.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.ChbShowColumnLength.AutoSize = True
        Me.ChbShowColumnLength.Location = New System.Drawing.Point(259, 124)
        Me.ChbShowColumnLength.Name = "ChbShowColumnLength"
        Me.ChbShowColumnLength.Size = New System.Drawing.Size(78, 17)
        Me.ChbShowColumnLength.TabIndex = 33
        Me.ChbShowColumnLength.Text = "Lunghezza"
        Me.ChbShowColumnLength.UseVisualStyleBackColor = True
        '
        'ChbShowColumnWorkstation
        '
        Me.ChbShowColumnWorkstation.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.ChbShowColumnWorkstation.AutoSize = True
        Me.ChbShowColumnWorkstation.Location = New System.Drawing.Point(387, 3)
        Me.ChbShowColumnWorkstation.Name = "ChbShowColumnWorkstation"
        Me.ChbShowColumnWorkstation.Size = New System.Drawing.Size(57, 17)
        Me.ChbShowColumnWorkstation.TabIndex = 34
        Me.ChbShowColumnWorkstation.Text = "Server"
        Me.ChbShowColumnWorkstation.UseVisualStyleBackColor = True
        '
        'BtnDatabaseSettings
        '
        Me.BtnDatabaseSettings.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnDatabaseSettings.Location = New System.Drawing.Point(296, 19)
        Me.BtnDatabaseSettings.Name = "BtnDatabaseSettings"
        Me.BtnDatabaseSettings.Size = New System.Drawing.Size(236, 24)
        Me.BtnDatabaseSettings.TabIndex = 8
        Me.BtnDatabaseSettings.Text = "Impostazioni database..."
        Me.BtnDatabaseSettings.UseVisualStyleBackColor = True
        '
        'BtnPageSettings
        '
        Me.BtnPageSettings.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnPageSettings.Location = New System.Drawing.Point(296, 59)
        Me.BtnPageSettings.Name = "BtnPageSettings"
        Me.BtnPageSettings.Size = New System.Drawing.Size(236, 24)
        Me.BtnPageSettings.TabIndex = 9
        Me.BtnPageSettings.Text = "Imposta pagina..."
        Me.BtnPageSettings.UseVisualStyleBackColor = True
        '
        'Label2
        '
        Me.Label2.AutoEllipsis = True
        Me.Label2.Location = New System.Drawing.Point(20, 65)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(76, 13)
        Me.Label2.TabIndex = 4
        Me.Label2.Text = "Stampante:"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'CmbPrinter
        '
        Me.CmbPrinter.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbPrinter.FormattingEnabled = True
        Me.CmbPrinter.Location = New System.Drawing.Point(100, 61)
        Me.CmbPrinter.Name = "CmbPrinter"
        Me.CmbPrinter.Size = New System.Drawing.Size(160, 21)
        Me.CmbPrinter.TabIndex = 2
        '
        'Label1
        '
        Me.Label1.AutoEllipsis = True
        Me.Label1.Location = New System.Drawing.Point(20, 25)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(76, 13)
        Me.Label1.TabIndex = 2
        Me.Label1.Text = "Lingua:"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'CmbLanguage
        '
        Me.CmbLanguage.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbLanguage.FormattingEnabled = True
        Me.CmbLanguage.Location = New System.Drawing.Point(100, 21)
        Me.CmbLanguage.Name = "CmbLanguage"
        Me.CmbLanguage.Size = New System.Drawing.Size(160, 21)
        Me.CmbLanguage.TabIndex = 1
        '
        'ChbSnapshots
        '
        Me.ChbSnapshots.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ChbSnapshots.AutoSize = True
        Me.ChbSnapshots.Location = New System.Drawing.Point(296, 133)
        Me.ChbSnapshots.Name = "ChbSnapshots"
        Me.ChbSnapshots.Size = New System.Drawing.Size(172, 17)
        Me.ChbSnapshots.TabIndex = 11
        Me.ChbSnapshots.Text = "Mostra istantanee se disponibili"
        Me.ChbSnapshots.UseVisualStyleBackColor = True
        '
        'TxbAliasCode_3
        '
        Me.TxbAliasCode_3.Location = New System.Drawing.Point(100, 161)
        Me.TxbAliasCode_3.MaxLength = 20
        Me.TxbAliasCode_3.Name = "TxbAliasCode_3"
        Me.TxbAliasCode_3.Size = New System.Drawing.Size(160, 20)
        Me.TxbAliasCode_3.TabIndex = 5
        '
        'Label5
        '
        Me.Label5.AutoEllipsis = True
        Me.Label5.Location = New System.Drawing.Point(20, 165)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(76, 13)
        Me.Label5.TabIndex = 12
        Me.Label5.Text = "Alias codice 3:"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'TxbAliasCode_4
        '
        Me.TxbAliasCode_4.Location = New System.Drawing.Point(100, 191)
        Me.TxbAliasCode_4.MaxLength = 20
        Me.TxbAliasCode_4.Name = "TxbAliasCode_4"
        Me.TxbAliasCode_4.Size = New System.Drawing.Size(160, 20)
        Me.TxbAliasCode_4.TabIndex = 6
        '
        'Label6
        '
        Me.Label6.AutoEllipsis = True
        Me.Label6.Location = New System.Drawing.Point(20, 195)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(76, 13)
        Me.Label6.TabIndex = 14
        Me.Label6.Text = "Alias codice 4:"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'TxbAliasCode_5
        '
        Me.TxbAliasCode_5.Location = New System.Drawing.Point(100, 221)
        Me.TxbAliasCode_5.MaxLength = 20
        Me.TxbAliasCode_5.Name = "TxbAliasCode_5"
        Me.TxbAliasCode_5.Size = New System.Drawing.Size(160, 20)
        Me.TxbAliasCode_5.TabIndex = 7
        '
        'Label7
        '
        Me.Label7.AutoEllipsis = True
        Me.Label7.Location = New System.Drawing.Point(20, 225)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(76, 13)
        Me.Label7.TabIndex = 16
        Me.Label7.Text = "Alias codice 5:"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'TxbAliasCode_6
        '
        Me.TxbAliasCode_6.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TxbAliasCode_6.Location = New System.Drawing.Point(372, 161)
        Me.TxbAliasCode_6.MaxLength = 20
        Me.TxbAliasCode_6.Name = "TxbAliasCode_6"
        Me.TxbAliasCode_6.Size = New System.Drawing.Size(160, 20)
        Me.TxbAliasCode_6.TabIndex = 12
        '
        'Label8
        '
        Me.Label8.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label8.AutoEllipsis = True
        Me.Label8.Location = New System.Drawing.Point(292, 165)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(76, 13)
        Me.Label8.TabIndex = 18
        Me.Label8.Text = "Alias codice 6:"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'TxbAliasCode_7
        '
        Me.TxbAliasCode_7.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TxbAliasCode_7.Location = New System.Drawing.Point(372, 191)
        Me.TxbAliasCode_7.MaxLength = 20
        Me.TxbAliasCode_7.Name = "TxbAliasCode_7"
        Me.TxbAliasCode_7.Size = New System.Drawing.Size(160, 20)
        Me.TxbAliasCode_7.TabIndex = 13
        '
        'Label9
        '
        Me.Label9.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label9.AutoEllipsis = True
        Me.Label9.Location = New System.Drawing.Point(292, 195)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(76, 13)
        Me.Label9.TabIndex = 20
        Me.Label9.Text = "Alias codice 7:"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'TxbAliasCode_8
        '
        Me.TxbAliasCode_8.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TxbAliasCode_8.Location = New System.Drawing.Point(372, 221)
        Me.TxbAliasCode_8.MaxLength = 20
        Me.TxbAliasCode_8.Name = "TxbAliasCode_8"
        Me.TxbAliasCode_8.Size = New System.Drawing.Size(160, 20)
        Me.TxbAliasCode_8.TabIndex = 14
        '
        'Label10
        '
        Me.Label10.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label10.AutoEllipsis = True
        Me.Label10.Location = New System.Drawing.Point(292, 225)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(76, 13)
        Me.Label10.TabIndex = 22
        Me.Label10.Text = "Alias codice 8:"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'ChbShowColumnCode_3
        '
        Me.ChbShowColumnCode_3.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.ChbShowColumnCode_3.AutoSize = True
        Me.ChbShowColumnCode_3.Location = New System.Drawing.Point(3, 99)
        Me.ChbShowColumnCode_3.Name = "ChbShowColumnCode_3"
        Me.ChbShowColumnCode_3.Size = New System.Drawing.Size(63, 17)
        Me.ChbShowColumnCode_3.TabIndex = 20
        Me.ChbShowColumnCode_3.Text = "Code_3"
        Me.ChbShowColumnCode_3.UseVisualStyleBackColor = True
        '
        'ChbShowColumnCode_4
        '
        Me.ChbShowColumnCode_4.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.ChbShowColumnCode_4.AutoSize = True
        Me.ChbShowColumnCode_4.Location = New System.Drawing.Point(3, 124)
        Me.ChbShowColumnCode_4.Name = "ChbShowColumnCode_4"
        Me.ChbShowColumnCode_4.Size = New System.Drawing.Size(63, 17)
        Me.ChbShowColumnCode_4.TabIndex = 21
        Me.ChbShowColumnCode_4.Text = "Code_4"
        Me.ChbShowColumnCode_4.UseVisualStyleBackColor = True
        '
        'ChbShowColumnCode_5
        '
        Me.ChbShowColumnCode_5.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.ChbShowColumnCode_5.AutoSize = True
        Me.ChbShowColumnCode_5.Location = New System.Drawing.Point(131, 51)
        Me.ChbShowColumnCode_5.Name = "ChbShowColumnCode_5"
        Me.ChbShowColumnCode_5.Size = New System.Drawing.Size(63, 17)
        Me.ChbShowColumnCode_5.TabIndex = 24
        Me.ChbShowColumnCode_5.Text = "Code_5"
        Me.ChbShowColumnCode_5.UseVisualStyleBackColor = True
        '
        'ChbShowColumnCode_6
        '
        Me.ChbShowColumnCode_6.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.ChbShowColumnCode_6.AutoSize = True
        Me.ChbShowColumnCode_6.Location = New System.Drawing.Point(131, 75)
        Me.ChbShowColumnCode_6.Name = "ChbShowColumnCode_6"
        Me.ChbShowColumnCode_6.Size = New System.Drawing.Size(63, 17)
        Me.ChbShowColumnCode_6.TabIndex = 25
        Me.ChbShowColumnCode_6.Text = "Code_6"
        Me.ChbShowColumnCode_6.UseVisualStyleBackColor = True
        '
        'ChbShowColumnCode_7
        '
        Me.ChbShowColumnCode_7.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.ChbShowColumnCode_7.AutoSize = True
        Me.ChbShowColumnCode_7.Location = New System.Drawing.Point(131, 99)
        Me.ChbShowColumnCode_7.Name = "ChbShowColumnCode_7"
        Me.ChbShowColumnCode_7.Size = New System.Drawing.Size(63, 17)
        Me.ChbShowColumnCode_7.TabIndex = 26
        Me.ChbShowColumnCode_7.Text = "Code_7"
        Me.ChbShowColumnCode_7.UseVisualStyleBackColor = True
        '
        'ChbShowColumnCode_8
        '
        Me.ChbShowColumnCode_8.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.ChbShowColumnCode_8.AutoSize = True
        Me.ChbShowColumnCode_8.Location = New System.Drawing.Point(131, 124)
        Me.ChbShowColumnCode_8.Name = "ChbShowColumnCode_8"
        Me.ChbShowColumnCode_8.Size = New System.Drawing.Size(63, 17)
        Me.ChbShowColumnCode_8.TabIndex = 27
        Me.ChbShowColumnCode_8.Text = "Code_8"
        Me.ChbShowColumnCode_8.UseVisualStyleBackColor = True
        '
        'FormSettings
        '
        Me.AcceptButton = Me.BtnOk
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.CancelButton = Me.BtnCancel
        Me.ClientSize = New System.Drawing.Size(554, 491)
        Me.Controls.Add(Me.TxbAliasCode_8)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.TxbAliasCode_7)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.TxbAliasCode_6)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.TxbAliasCode_5)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.TxbAliasCode_4)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.TxbAliasCode_3)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.ChbSnapshots)
        Me.Controls.Add(Me.CmbLanguage)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.CmbPrinter)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.BtnPageSettings)
        Me.Controls.Add(Me.BtnDatabaseSettings)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.TxbAliasCode_2)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.TxbAliasCode_1)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.ChbClearStyle)
        Me.Controls.Add(Me.BtnCancel)
        Me.Controls.Add(Me.BtnOk)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FormSettings"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Impostazioni Ixdezo PC Recorder"
        Me.GroupBox1.ResumeLayout(False)
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.TableLayoutPanel1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents BtnOk As System.Windows.Forms.Button
    Friend WithEvents BtnCancel As System.Windows.Forms.Button
    Friend WithEvents ChbClearStyle As System.Windows.Forms.CheckBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents TxbAliasCode_1 As System.Windows.Forms.TextBox
    Friend WithEvents TxbAliasCode_2 As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents ChbShowColumnProgressive As System.Windows.Forms.CheckBox
    Friend WithEvents ChbShowColumnDateTime As System.Windows.Forms.CheckBox
    Friend WithEvents ChbShowColumnNet As System.Windows.Forms.CheckBox
    Friend WithEvents ChbShowColumnCode_1 As System.Windows.Forms.CheckBox
    Friend WithEvents ChbShowColumnGross As System.Windows.Forms.CheckBox
    Friend WithEvents ChbShowColumnTare As System.Windows.Forms.CheckBox
    Friend WithEvents ChbShowColumnCode_2 As System.Windows.Forms.CheckBox
    Friend WithEvents ChbShowColumnWorkstation As System.Windows.Forms.CheckBox
    Friend WithEvents ChbShowColumnDevice As System.Windows.Forms.CheckBox
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents ChbShowColumnPmu As System.Windows.Forms.CheckBox
    Friend WithEvents ChbShowColumnPlatform As System.Windows.Forms.CheckBox
    Friend WithEvents ChbShowColumnPieces As System.Windows.Forms.CheckBox
    Friend WithEvents BtnDatabaseSettings As System.Windows.Forms.Button
    Friend WithEvents BtnPageSettings As System.Windows.Forms.Button
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents CmbPrinter As System.Windows.Forms.ComboBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents CmbLanguage As System.Windows.Forms.ComboBox
    Friend WithEvents ChbShowColumnVolume As System.Windows.Forms.CheckBox
    Friend WithEvents ChbShowColumnHeight As System.Windows.Forms.CheckBox
    Friend WithEvents ChbShowColumnLength As System.Windows.Forms.CheckBox
    Friend WithEvents ChbShowColumnWidth As System.Windows.Forms.CheckBox
    Friend WithEvents ChbSnapshots As System.Windows.Forms.CheckBox
    Friend WithEvents TxbAliasCode_3 As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents TxbAliasCode_4 As System.Windows.Forms.TextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents TxbAliasCode_5 As System.Windows.Forms.TextBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents TxbAliasCode_6 As System.Windows.Forms.TextBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents TxbAliasCode_7 As System.Windows.Forms.TextBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents TxbAliasCode_8 As System.Windows.Forms.TextBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents ChbShowColumnCode_3 As System.Windows.Forms.CheckBox
    Friend WithEvents ChbShowColumnCode_4 As System.Windows.Forms.CheckBox
    Friend WithEvents ChbShowColumnCode_5 As System.Windows.Forms.CheckBox
    Friend WithEvents ChbShowColumnCode_6 As System.Windows.Forms.CheckBox
    Friend WithEvents ChbShowColumnCode_7 As System.Windows.Forms.CheckBox
    Friend WithEvents ChbShowColumnCode_8 As System.Windows.Forms.CheckBox
End Class
