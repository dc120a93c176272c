' Keeps the application's settings in one shared object that Default builds on first read. The
' constructor registers each persisted property name with its type name in two sorted lists, sets
' defaults through Reset, then lets Load overlay the values found in GlobalSettings.config in the
' executable's folder. Save and Load move values between the properties and a two-table DataSet
' written as XML with its schema, reaching each property by name with CallByName. The two database
' passwords are protected with DPAPI at machine scope in the file and held as plain text in
' memory.
Imports System.IO
Imports System.Xml.Serialization
Imports System.Security.Cryptography

Public Class GlobalSettingsManager

    ''' <summary>
    ''' Maps each property written to the Settings table to its type name, such as "System.Boolean",
    ''' which Save turns into the column type. Every key needs a readable public property of the
    ''' same name, because Save reads this table with no Try and one failed read stops it before the
    ''' file is written.
    ''' </summary>
    Private paramList As New SortedDictionary(Of String, String)
    ''' <summary>
    ''' Same mapping for the ClientSettings table, but Save skips any key whose read fails, so this
    ''' table can be written with some columns left DBNull.
    ''' </summary>
    Private clientList As New SortedDictionary(Of String, String)

    ''' <summary>
    ''' Private, so the only instance comes from Default. The keys listed here decide which columns
    ''' Save writes, while Load follows whatever columns the file holds.
    ''' </summary>
    Private Sub New()
        paramList.Add("Factory", GetType(String).ToString)
        paramList.Add("Email", GetType(String).ToString)
        paramList.Add("ActivationCode", GetType(String).ToString)
        paramList.Add("RemoteDatabaseEnabled", GetType(Boolean).ToString)
        paramList.Add("RemoteDatabaseServer", GetType(String).ToString)
        paramList.Add("RemoteDatabaseName", GetType(String).ToString)
        paramList.Add("RemoteDatabaseUser", GetType(String).ToString)
        paramList.Add("RemoteDatabasePassword", GetType(String).ToString)
        paramList.Add("Autorun", GetType(Boolean).ToString)
        paramList.Add("CurrentSeparator", GetType(Integer).ToString)

        paramList.Add("ExportToFile", GetType(Boolean).ToString)
        paramList.Add("ExportDirectory", GetType(String).ToString)
        paramList.Add("ExportFileNameMode", GetType(Integer).ToString)
        paramList.Add("ExportExtension", GetType(Integer).ToString)
        paramList.Add("ExportDelimiter", GetType(Integer).ToString)
        paramList.Add("ExportOverwrite", GetType(Boolean).ToString)

        paramList.Add("EnableSnapshots", GetType(Boolean).ToString)
        paramList.Add("SNPSHT_FUN", GetType(String).ToString)

        paramList.Add("CMD_WEIGHT", GetType(String).ToString)
        paramList.Add("UMVOL", GetType(Integer).ToString)


        clientList.Add("AliasCode_1", GetType(String).ToString)
        clientList.Add("AliasCode_2", GetType(String).ToString)
        clientList.Add("AliasCode_3", GetType(String).ToString)
        clientList.Add("AliasCode_4", GetType(String).ToString)
        clientList.Add("AliasCode_5", GetType(String).ToString)
        clientList.Add("AliasCode_6", GetType(String).ToString)
        clientList.Add("AliasCode_7", GetType(String).ToString)
        clientList.Add("AliasCode_8", GetType(String).ToString)

        clientList.Add("InportDatabaseServer", GetType(String).ToString)
        clientList.Add("InportDatabaseName", GetType(String).ToString)
        clientList.Add("InportDatabaseUser", GetType(String).ToString)
        clientList.Add("InportDatabasePassword", GetType(String).ToString)
        clientList.Add("InportMaxRecords", GetType(Integer).ToString)
        clientList.Add("LastImportIndex", GetType(Integer).ToString)

        ' Reset must run before Load: a setting absent from the file, or whose value fails to set,
        ' keeps this default.
        Reset()

        Load()
    End Sub

    ''' <summary>
    ''' Does nothing when the file is missing, so the current values stay. Otherwise each column of
    ''' the first row of each table is assigned to the property of the same name, and a column with
    ''' no such property or an unconvertible value is skipped by the empty Catch, keeping the old
    ''' value.
    ''' </summary>
    Public Sub Load()
        Dim File As String = My.Application.Info.DirectoryPath & "\GlobalSettings.config"
        If My.Computer.FileSystem.FileExists(File) Then
            Dim ds As New DataSet
            ' ReadSchema restores the column types Save wrote, so Booleans and Integers come back
            ' typed. A file that is not valid XML throws here, and from the constructor that
            ' exception leaves Default with defaultInstance still Nothing.
            ds.ReadXml(File, XmlReadMode.ReadSchema)
            If ds.Tables.Count > 0 Then
                Dim dt As DataTable
                dt = ds.Tables("Settings")
                ' Only row 0 is read, and Save writes exactly one row per table.
                If Not dt Is Nothing AndAlso dt.Rows.Count > 0 Then
                    Dim dr As DataRow = dt.Rows(0)
                    For Each col As DataColumn In dr.Table.Columns
                        Try
                            CallByName(Me, col.ColumnName, CallType.Set, dr(col.ColumnName))
                        Catch
                        End Try
                    Next
                    While dt.Rows.Count > 1
                        dt.Rows.RemoveAt(dt.Rows.Count - 1)
                    End While
                End If

                ' Read on its own, so a file holding only one of the two tables still loads that
                ' table.
                dt = ds.Tables("ClientSettings")
                If Not dt Is Nothing AndAlso dt.Rows.Count > 0 Then
                    Dim dr As DataRow = dt.Rows(0)
                    For Each col As DataColumn In dr.Table.Columns
                        Try
                            CallByName(Me, col.ColumnName, CallType.Set, dr(col.ColumnName))
                        Catch
                        End Try
                    Next
                    While dt.Rows.Count > 1
                        dt.Rows.RemoveAt(dt.Rows.Count - 1)
                    End While
                End If
                ' Both passwords are decoded only after both tables are read, since until then the
                ' properties hold the Base64 text from the file.
                RemoteDatabasePassword = Unprotect(RemoteDatabasePassword)
                InportDatabasePassword = Unprotect(InportDatabasePassword)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Builds a fresh DataSet from the two lists and writes it over the file, so the file then
    ''' holds one row per table with exactly the listed columns, whatever it held before.
    ''' </summary>
    Public Sub Save()
        Dim File As String = My.Application.Info.DirectoryPath & "\GlobalSettings.config"

        Dim ds As New DataSet
        Dim dt As DataTable
        dt = New DataTable("Settings")
        ds.Tables.Add(dt)
        For Each param In paramList
            ' Type.GetType resolves these names without an assembly, which works for the core
            ' System types used in both lists.
            dt.Columns.Add(param.Key, Type.GetType(param.Value))
        Next
        Dim dr As DataRow = dt.NewRow
        dt.Rows.Add(dr)
        ' The row is added before filling, and this loop has no Try: a property that fails to read
        ' throws out of Save before WriteXml, leaving the file unchanged.
        For Each param In paramList
            dr(param.Key) = CallByName(Me, param.Key, CallType.Get)
        Next

        dt = New DataTable("ClientSettings")
        ds.Tables.Add(dt)
        For Each param In clientList
            dt.Columns.Add(param.Key, Type.GetType(param.Value))
        Next
        dr = dt.NewRow
        dt.Rows.Add(dr)
        For Each param In clientList
            Try
                ' A failed read leaves that column DBNull instead of stopping the save.
                dr(param.Key) = CallByName(Me, param.Key, CallType.Get)
            Catch
            End Try
        Next

        ' The passwords are stored protected for this machine, so that Load reads them back.
        ds.Tables("Settings").Rows(0)("RemoteDatabasePassword") = Protect(RemoteDatabasePassword)
        ' Only the row values are replaced; the properties keep the plain text, so the object
        ' stays usable after Save.
        ds.Tables("ClientSettings").Rows(0)("InportDatabasePassword") = Protect(InportDatabasePassword)

        ' WriteSchema stores the column types with the data, which Load's ReadSchema needs to get
        ' typed values back.
        ds.WriteXml(File, XmlWriteMode.WriteSchema)
    End Sub

    ''' <summary>
    ''' Encodes the text as UTF-8, protects it with DPAPI under machine scope and no extra entropy,
    ''' and returns Base64 so it fits in XML text. Any account on the same machine can undo it, but
    ''' another machine cannot.
    ''' </summary>
    Private Shared Function Protect(ByVal text As String) As String
        Return Convert.ToBase64String(ProtectedData.Protect(System.Text.Encoding.UTF8.GetBytes(text), Nothing, DataProtectionScope.LocalMachine))
    End Function

    ''' <summary>
    ''' A password that was saved before it was protected is read as it is.
    ''' </summary>
    Private Shared Function Unprotect(ByVal text As String) As String
        ' A file copied from another machine also ends in the Catch, so its protected Base64 text
        ' comes back unchanged and becomes the password.
        Try
            Return System.Text.Encoding.UTF8.GetString(ProtectedData.Unprotect(Convert.FromBase64String(text), Nothing, DataProtectionScope.LocalMachine))
        Catch
            Return text
        End Try
    End Function

    ''' <summary>
    ''' Writes the fields directly rather than through the properties, and saves nothing; the
    ''' defaults reach the file only through a later Save.
    ''' </summary>
    Public Sub Reset()
        local_Factory = String.Empty
        local_Email = String.Empty
        local_ActivationCode = "not registered software"
        local_RemoteDatabaseEnabled = False
        local_RemoteDatabaseServer = String.Empty
        local_RemoteDatabaseName = String.Empty
        local_RemoteDatabaseUser = String.Empty
        local_RemoteDatabasePassword = String.Empty
        local_Autorun = False
        local_CurrentSeparator = 0

        local_ExportToFile = False
        local_ExportDirectory = String.Empty
        local_ExportFileNameMode = 0
        local_ExportExtension = 0
        ' The delimiter defaults to 1, while the other integer export options start at 0.
        local_ExportDelimiter = 1
        local_ExportOverwrite = False

        local_EnableSnapshots = False
        local_SNPSHT_FUN = String.Empty

        local_CMD_WEIGHT = "M"
        ' UM_VOL.CM is 1 by enum order, so with default settings UM(UMVOL) gives "cm".
        local_UMVOL = UM_VOL.CM

        ' The alias labels come from tr when Reset runs, so they follow the language active at
        ' that moment; once saved, the text in the file replaces them on every later Load.
        local_AliasCode_1 = tr("Codice 1")
        local_AliasCode_2 = tr("Codice 2")
        local_AliasCode_3 = tr("Codice 3")
        local_AliasCode_4 = tr("Codice 4")
        local_AliasCode_5 = tr("Codice 5")
        local_AliasCode_6 = tr("Codice 6")
        local_AliasCode_7 = tr("Codice 7")
        local_AliasCode_8 = tr("Codice 8")

        local_InportDatabaseServer = String.Empty
        local_InportDatabaseName = String.Empty
        local_InportDatabaseUser = String.Empty
        local_InportDatabasePassword = String.Empty
        local_InportMaxRecords = 1000
    End Sub

    ''' <summary>
    ''' Each property below is reached by name from Save and Load through CallByName, so its name
    ''' must match its key in paramList or clientList and its column in the file; renaming one makes
    ''' Load drop the stored value without any error.
    ''' </summary>
    Private local_Factory As String
    Public Property Factory() As String
        Get
            Return local_Factory
        End Get
        Set(value As String)
            local_Factory = value
        End Set
    End Property

    Private local_Email As String
    Public Property Email() As String
        Get
            Return local_Email
        End Get
        Set(value As String)
            local_Email = value
        End Set
    End Property

    Private local_ActivationCode As String
    Public Property ActivationCode() As String
        Get
            Return local_ActivationCode
        End Get
        Set(value As String)
            local_ActivationCode = value
        End Set
    End Property

    Private local_RemoteDatabaseEnabled As Boolean
    Public Property RemoteDatabaseEnabled() As Boolean
        Get
            Return local_RemoteDatabaseEnabled
        End Get
        Set(value As Boolean)
            local_RemoteDatabaseEnabled = value
        End Set
    End Property

    Private local_RemoteDatabaseServer As String
    Public Property RemoteDatabaseServer() As String
        Get
            Return local_RemoteDatabaseServer
        End Get
        Set(value As String)
            local_RemoteDatabaseServer = value
        End Set
    End Property

    Private local_RemoteDatabaseName As String
    Public Property RemoteDatabaseName() As String
        Get
            Return local_RemoteDatabaseName
        End Get
        Set(value As String)
            local_RemoteDatabaseName = value
        End Set
    End Property


    Private local_RemoteDatabaseUser As String
    Public Property RemoteDatabaseUser() As String
        Get
            Return local_RemoteDatabaseUser
        End Get
        Set(value As String)
            local_RemoteDatabaseUser = value
        End Set
    End Property

    ''' <summary>
    ''' Holds the plain password after Load; only the file holds the protected form.
    ''' </summary>
    Private local_RemoteDatabasePassword As String
    Public Property RemoteDatabasePassword() As String
        Get
            Return local_RemoteDatabasePassword
        End Get
        Set(value As String)
            local_RemoteDatabasePassword = value
        End Set
    End Property

    Private local_Autorun As Boolean
    Public Property Autorun() As Boolean
        Get
            Return local_Autorun
        End Get
        Set(value As Boolean)
            local_Autorun = value
        End Set
    End Property


    Private local_CurrentSeparator As Integer
    Public Property CurrentSeparator() As Integer
        Get
            Return local_CurrentSeparator
        End Get
        Set(value As Integer)
            local_CurrentSeparator = value
        End Set
    End Property

    Private local_ExportToFile As Boolean
    Public Property ExportToFile() As Boolean
        Get
            Return local_ExportToFile
        End Get
        Set(value As Boolean)
            local_ExportToFile = value
        End Set
    End Property
    Private local_ExportDirectory As String
    Public Property ExportDirectory() As String
        Get
            Return local_ExportDirectory
        End Get
        Set(value As String)
            local_ExportDirectory = value
        End Set
    End Property
    Private local_ExportFileNameMode As Integer
    Public Property ExportFileNameMode() As Integer
        Get
            Return local_ExportFileNameMode
        End Get
        Set(value As Integer)
            local_ExportFileNameMode = value
        End Set
    End Property
    Private local_ExportExtension As Integer
    Public Property ExportExtension() As Integer
        Get
            Return local_ExportExtension
        End Get
        Set(value As Integer)
            local_ExportExtension = value
        End Set
    End Property
    Private local_ExportDelimiter As Integer
    Public Property ExportDelimiter() As Integer
        Get
            Return local_ExportDelimiter
        End Get
        Set(value As Integer)
            local_ExportDelimiter = value
        End Set
    End Property
    Private local_ExportOverwrite As Boolean
    Public Property ExportOverwrite() As Boolean
        Get
            Return local_ExportOverwrite
        End Get
        Set(value As Boolean)
            local_ExportOverwrite = value
        End Set
    End Property

    Private local_EnableSnapshots As Boolean
    Public Property EnableSnapshots() As Boolean
        Get
            Return local_EnableSnapshots
        End Get
        Set(value As Boolean)
            local_EnableSnapshots = value
        End Set
    End Property

    Private local_SNPSHT_FUN As String
    Public Property SNPSHT_FUN() As String
        Get
            Return local_SNPSHT_FUN
        End Get
        Set(value As String)
            local_SNPSHT_FUN = value
        End Set
    End Property


    Private local_CMD_WEIGHT As String
    Public Property CMD_WEIGHT() As String
        Get
            Return local_CMD_WEIGHT
        End Get
        Set(value As String)
            local_CMD_WEIGHT = value
        End Set
    End Property

    ''' <summary>
    ''' Holds a UM_VOL value as an Integer; the setter accepts any number, but only 0 to 3 can index
    ''' UM.
    ''' </summary>
    Private local_UMVOL As Integer
    Public Property UMVOL() As Integer
        Get
            Return local_UMVOL
        End Get
        Set(value As Integer)
            local_UMVOL = value
        End Set
    End Property

    ''' <summary>
    ''' AliasCode_1 to AliasCode_8 are listed in clientList and so go to the ClientSettings table.
    ''' </summary>
    Private local_AliasCode_1 As String
    Public Property AliasCode_1() As String
        Get
            Return local_AliasCode_1
        End Get
        Set(value As String)
            local_AliasCode_1 = value
        End Set
    End Property
    Private local_AliasCode_2 As String
    Public Property AliasCode_2() As String
        Get
            Return local_AliasCode_2
        End Get
        Set(value As String)
            local_AliasCode_2 = value
        End Set
    End Property
    Private local_AliasCode_3 As String
    Public Property AliasCode_3() As String
        Get
            Return local_AliasCode_3
        End Get
        Set(value As String)
            local_AliasCode_3 = value
        End Set
    End Property
    Private local_AliasCode_4 As String
    Public Property AliasCode_4() As String
        Get
            Return local_AliasCode_4
        End Get
        Set(value As String)
            local_AliasCode_4 = value
        End Set
    End Property
    Private local_AliasCode_5 As String
    Public Property AliasCode_5() As String
        Get
            Return local_AliasCode_5
        End Get
        Set(value As String)
            local_AliasCode_5 = value
        End Set
    End Property
    Private local_AliasCode_6 As String
    Public Property AliasCode_6() As String
        Get
            Return local_AliasCode_6
        End Get
        Set(value As String)
            local_AliasCode_6 = value
        End Set
    End Property
    Private local_AliasCode_7 As String
    Public Property AliasCode_7() As String
        Get
            Return local_AliasCode_7
        End Get
        Set(value As String)
            local_AliasCode_7 = value
        End Set
    End Property
    Private local_AliasCode_8 As String
    Public Property AliasCode_8() As String
        Get
            Return local_AliasCode_8
        End Get
        Set(value As String)
            local_AliasCode_8 = value
        End Set
    End Property

    Private local_InportDatabaseServer As String
    Public Property InportDatabaseServer() As String
        Get
            Return local_InportDatabaseServer
        End Get
        Set(value As String)
            local_InportDatabaseServer = value
        End Set
    End Property

    Private local_InportDatabaseName As String
    Public Property InportDatabaseName() As String
        Get
            Return local_InportDatabaseName
        End Get
        Set(value As String)
            local_InportDatabaseName = value
        End Set
    End Property


    Private local_InportDatabaseUser As String
    Public Property InportDatabaseUser() As String
        Get
            Return local_InportDatabaseUser
        End Get
        Set(value As String)
            local_InportDatabaseUser = value
        End Set
    End Property

    ''' <summary>
    ''' Like RemoteDatabasePassword, plain in memory and protected in the file.
    ''' </summary>
    Private local_InportDatabasePassword As String
    Public Property InportDatabasePassword() As String
        Get
            Return local_InportDatabasePassword
        End Get
        Set(value As String)
            local_InportDatabasePassword = value
        End Set
    End Property

    ''' <summary>
    ''' Reset sets 1000, and Load replaces it when the file has this column.
    ''' </summary>
    Private local_InportMaxRecords As Integer
    Public Property InportMaxRecords() As Integer
        Get
            Return local_InportMaxRecords
        End Get
        Set(value As Integer)
            local_InportMaxRecords = value
        End Set
    End Property


#Region "Singleton"
    ''' <summary>
    ''' Built on the first read of Default, which runs Reset and Load; later reads return the same
    ''' object, so a change made through it is seen by every caller for the rest of the process.
    ''' </summary>
    Private Shared defaultInstance As GlobalSettingsManager
    ''' <summary>Singleton Instance</summary>
    Public Shared ReadOnly Property [Default]() As GlobalSettingsManager
        Get
            If defaultInstance Is Nothing Then
                defaultInstance = New GlobalSettingsManager
            End If
            Return defaultInstance
        End Get
    End Property
#End Region

End Class
