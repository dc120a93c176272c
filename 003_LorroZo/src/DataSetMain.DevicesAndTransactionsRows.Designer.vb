Option Strict Off
Option Explicit On

Partial Public Class DataSetMain
    Inherits Global.System.Data.DataSet

    Partial Public Class DevicesRow
        Inherits Global.System.Data.DataRow

        Private tableDevices As DevicesDataTable

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")> _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableDevices = CType(Me.Table, DevicesDataTable)
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")> _
        Public Property ID() As Integer
            Get
                Return CType(Me(Me.tableDevices.IDColumn), Integer)
            End Get
            Set(ByVal value As Integer)
                Me(Me.tableDevices.IDColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")> _
        Public Property Name() As String
            Get
                Try
                    Return CType(Me(Me.tableDevices.NameColumn), String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'Name' nella tabella 'Devices' è DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableDevices.NameColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")> _
        Public Property IP() As String
            Get
                Try
                    Return CType(Me(Me.tableDevices.IPColumn), String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'IP' nella tabella 'Devices' è DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableDevices.IPColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")> _
         Public Property UM() As Integer
            Get
                Try
                    Return CType(Me(Me.tableDevices.UMColumn), Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'UM' nella tabella 'Devices' è DBNull.", e)
                End Try
            End Get
            Set(ByVal value As Integer)
                Me(Me.tableDevices.UMColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")> _
         Public Property Status() As Integer
            Get
                Try
                    Return CType(Me(Me.tableDevices.StatusColumn), Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'Status' nella tabella 'Devices' è DBNull.", e)
                End Try
            End Get
            Set(ByVal value As Integer)
                Me(Me.tableDevices.StatusColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")> _
        Public Property Workstation() As String
            Get
                Try
                    Return CType(Me(Me.tableDevices.WorkstationColumn), String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'Workstation' nella tabella 'Devices' è DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableDevices.WorkstationColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")> _
         Public Property SnapshotUrl() As String
            Get
                Try
                    Return CType(Me(Me.tableDevices.SnapshotUrlColumn), String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'SnapshotUrl' nella tabella 'Devices' è DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableDevices.SnapshotUrlColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")> _
         Public Function IsNameNull() As Boolean
            Return Me.IsNull(Me.tableDevices.NameColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")> _
         Public Sub SetNameNull()
            Me(Me.tableDevices.NameColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")> _
         Public Function IsIPNull() As Boolean
            Return Me.IsNull(Me.tableDevices.IPColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")> _
         Public Sub SetIPNull()
            Me(Me.tableDevices.IPColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")> _
         Public Function IsUMNull() As Boolean
            Return Me.IsNull(Me.tableDevices.UMColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")> _
         Public Sub SetUMNull()
            Me(Me.tableDevices.UMColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")> _
         Public Function IsStatusNull() As Boolean
            Return Me.IsNull(Me.tableDevices.StatusColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")> _
         Public Sub SetStatusNull()
            Me(Me.tableDevices.StatusColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")> _
         Public Function IsWorkstationNull() As Boolean
            Return Me.IsNull(Me.tableDevices.WorkstationColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")> _
         Public Sub SetWorkstationNull()
            Me(Me.tableDevices.WorkstationColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")> _
         Public Function IsSnapshotUrlNull() As Boolean
            Return Me.IsNull(Me.tableDevices.SnapshotUrlColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")> _
         Public Sub SetSnapshotUrlNull()
            Me(Me.tableDevices.SnapshotUrlColumn) = Global.System.Convert.DBNull
        End Sub
    End Class

    Partial Public Class TransactionsRow
        Inherits Global.System.Data.DataRow

        Private tableTransactions As TransactionsDataTable

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")> _
         Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableTransactions = CType(Me.Table, TransactionsDataTable)
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")> _
        Public Property ID() As Integer
            Get
                Return CType(Me(Me.tableTransactions.IDColumn), Integer)
            End Get
            Set(ByVal value As Integer)
                Me(Me.tableTransactions.IDColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")> _
         Public Property DateTime() As Date
            Get
                Try
                    Return CType(Me(Me.tableTransactions.DateTimeColumn), Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'DateTime' nella tabella 'Transactions' è DBNull.", e)
                End Try
            End Get
            Set(ByVal value As Date)
                Me(Me.tableTransactions.DateTimeColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")> _
         Public Property Net() As Single
            Get
                Try
                    Return CType(Me(Me.tableTransactions.NetColumn), Single)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'Net' nella tabella 'Transactions' è DBNull.", e)
                End Try
            End Get
            Set(ByVal value As Single)
                Me(Me.tableTransactions.NetColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")> _
         Public Property Tare() As Single
            Get
                Try
                    Return CType(Me(Me.tableTransactions.TareColumn), Single)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'Tare' nella tabella 'Transactions' è DBNull.", e)
                End Try
            End Get
            Set(ByVal value As Single)
                Me(Me.tableTransactions.TareColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")> _
         Public Property Gross() As Single
            Get
                Try
                    Return CType(Me(Me.tableTransactions.GrossColumn), Single)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'Gross' nella tabella 'Transactions' è DBNull.", e)
                End Try
            End Get
            Set(ByVal value As Single)
                Me(Me.tableTransactions.GrossColumn) = value
            End Set
        End Property
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")> _
        Public Property Code_1() As String
            Get
                Try
                    Return CType(Me(Me.tableTransactions.Code_1Column), String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'Code_1' nella tabella 'Transactions' è DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableTransactions.Code_1Column) = value
            End Set
        End Property
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")> _
        Public Property Code_2() As String
            Get
                Try
                    Return CType(Me(Me.tableTransactions.Code_2Column), String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'Code_2' nella tabella 'Transactions' è DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableTransactions.Code_2Column) = value
            End Set
        End Property
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")> _
        Public Property Code_3() As String
            Get
                Try
                    Return CType(Me(Me.tableTransactions.Code_3Column), String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'Code_3' nella tabella 'Transactions' è DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableTransactions.Code_3Column) = value
            End Set
        End Property
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")> _
        Public Property Code_4() As String
            Get
                Try
                    Return CType(Me(Me.tableTransactions.Code_4Column), String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'Code_4' nella tabella 'Transactions' è DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableTransactions.Code_4Column) = value
            End Set
        End Property
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")> _
        Public Property Code_5() As String
            Get
                Try
                    Return CType(Me(Me.tableTransactions.Code_5Column), String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'Code_5' nella tabella 'Transactions' è DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableTransactions.Code_5Column) = value
            End Set
        End Property
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")> _
        Public Property Code_6() As String
            Get
                Try
                    Return CType(Me(Me.tableTransactions.Code_6Column), String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'Code_6' nella tabella 'Transactions' è DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableTransactions.Code_6Column) = value
            End Set
        End Property
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")> _
        Public Property Code_7() As String
            Get
                Try
                    Return CType(Me(Me.tableTransactions.Code_7Column), String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'Code_7' nella tabella 'Transactions' è DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableTransactions.Code_7Column) = value
            End Set
        End Property
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")> _
        Public Property Code_8() As String
            Get
                Try
                    Return CType(Me(Me.tableTransactions.Code_8Column), String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'Code_8' nella tabella 'Transactions' è DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableTransactions.Code_8Column) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")> _
         Public Property Progressive() As Integer
            Get
                Try
                    Return CType(Me(Me.tableTransactions.ProgressiveColumn), Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'Progressive' nella tabella 'Transactions' è DBNull.", e)
                End Try
            End Get
            Set(ByVal value As Integer)
                Me(Me.tableTransactions.ProgressiveColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")> _
         Public Property Platform() As Integer
            Get
                Try
                    Return CType(Me(Me.tableTransactions.PlatformColumn), Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'Platform' nella tabella 'Transactions' è DBNull.", e)
                End Try
            End Get
            Set(ByVal value As Integer)
                Me(Me.tableTransactions.PlatformColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")> _
         Public Property Pieces() As Single
            Get
                Try
                    Return CType(Me(Me.tableTransactions.PiecesColumn), Single)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'Pieces' nella tabella 'Transactions' è DBNull.", e)
                End Try
            End Get
            Set(ByVal value As Single)
                Me(Me.tableTransactions.PiecesColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")> _
         Public Property Pmu() As Single
            Get
                Try
                    Return CType(Me(Me.tableTransactions.PmuColumn), Single)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'Pmu' nella tabella 'Transactions' è DBNull.", e)
                End Try
            End Get
            Set(ByVal value As Single)
                Me(Me.tableTransactions.PmuColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")> _
         Public Property Width() As Single
            Get
                Try
                    Return CType(Me(Me.tableTransactions.WidthColumn), Single)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'Width' nella tabella 'Transactions' è DBNull.", e)
                End Try
            End Get
            Set(ByVal value As Single)
                Me(Me.tableTransactions.WidthColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")> _
         Public Property Length() As Single
            Get
                Try
                    Return CType(Me(Me.tableTransactions.LengthColumn), Single)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'Length' nella tabella 'Transactions' è DBNull.", e)
                End Try
            End Get
            Set(ByVal value As Single)
                Me(Me.tableTransactions.LengthColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")> _
         Public Property Height() As Single
            Get
                Try
                    Return CType(Me(Me.tableTransactions.HeightColumn), Single)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'Height' nella tabella 'Transactions' è DBNull.", e)
                End Try
            End Get
            Set(ByVal value As Single)
                Me(Me.tableTransactions.HeightColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")> _
         Public Property Volume() As Single
            Get
                Try
                    Return CType(Me(Me.tableTransactions.VolumeColumn), Single)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'Volume' nella tabella 'Transactions' è DBNull.", e)
                End Try
            End Get
            Set(ByVal value As Single)
                Me(Me.tableTransactions.VolumeColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")> _
         Public Property Device() As String
            Get
                Try
                    Return CType(Me(Me.tableTransactions.DeviceColumn), String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'Device' nella tabella 'Transactions' è DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableTransactions.DeviceColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")> _
         Public Property Workstation() As String
            Get
                Try
                    Return CType(Me(Me.tableTransactions.WorkstationColumn), String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'Workstation' nella tabella 'Transactions' è DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableTransactions.WorkstationColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")> _
         Public Property Snapshot() As Byte()
            Get
                Try
                    Return CType(Me(Me.tableTransactions.SnapshotColumn), Byte())
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'Snapshot' nella tabella 'Transactions' è DBNull.", e)
                End Try
            End Get
            Set(ByVal value As Byte())
                Me(Me.tableTransactions.SnapshotColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")> _
         Public Property Managed() As Boolean
            Get
                Try
                    Return CType(Me(Me.tableTransactions.ManagedColumn), Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'Managed' nella tabella 'Transactions' è DBNull.", e)
                End Try
            End Get
            Set(ByVal value As Boolean)
                Me(Me.tableTransactions.ManagedColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")> _
         Public Function IsDateTimeNull() As Boolean
            Return Me.IsNull(Me.tableTransactions.DateTimeColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")> _
         Public Sub SetDateTimeNull()
            Me(Me.tableTransactions.DateTimeColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")> _
         Public Function IsNetNull() As Boolean
            Return Me.IsNull(Me.tableTransactions.NetColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")> _
         Public Sub SetNetNull()
            Me(Me.tableTransactions.NetColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")> _
         Public Function IsTareNull() As Boolean
            Return Me.IsNull(Me.tableTransactions.TareColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")> _
         Public Sub SetTareNull()
            Me(Me.tableTransactions.TareColumn) = Global.System.Convert.DBNull
        End Sub
    End Class

End Class
