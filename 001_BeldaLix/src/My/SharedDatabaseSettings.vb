Namespace My

    ''' <summary>
    ''' Every TableAdapter reads DatabaseConnectionString. When the shared database is enabled in
    ''' GlobalSettings (RemoteDatabase*), it is built from those settings, as the client's import
    ''' builds its source's connection; otherwise the .config value holds.
    ''' </summary>
    Partial Friend NotInheritable Class MySettings

        Private Const REMOTE_STRING_CONNECTION_1 As String = "Data Source=<SERVER>;Initial Catalog=<DATABASE>;Integrated Security=SSPI;"
        Private Const REMOTE_STRING_CONNECTION_2 As String = "Data Source=<SERVER>;Initial Catalog=<DATABASE>;User Id=<USER>;Password=<PASSWORD>;"

        Default Public Overrides Property Item(ByVal propertyName As String) As Object
            Get
                If propertyName = "DatabaseConnectionString" AndAlso GlobalSettings.RemoteDatabaseEnabled Then
                    Dim connectionStr As String = REMOTE_STRING_CONNECTION_1
                    If GlobalSettings.RemoteDatabaseUser <> String.Empty Then connectionStr = REMOTE_STRING_CONNECTION_2
                    Return connectionStr.Replace("<SERVER>", GlobalSettings.RemoteDatabaseServer).Replace("<DATABASE>", GlobalSettings.RemoteDatabaseName) _
                        .Replace("<USER>", GlobalSettings.RemoteDatabaseUser).Replace("<PASSWORD>", GlobalSettings.RemoteDatabasePassword)
                End If
                Return MyBase.Item(propertyName)
            End Get
            Set(ByVal value As Object)
                MyBase.Item(propertyName) = value
            End Set
        End Property

    End Class

End Namespace
