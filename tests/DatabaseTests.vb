Imports System.Data.SqlClient
Imports LorroZo
Imports LorroZo.DataSetMainTableAdapters
Imports Xunit

''' <summary>The service's TableAdapters (LorroZo, with BeldaLix's Transactions adapter) against the SQL Server stand-in.</summary>
Public Class DatabaseTests
    Implements IClassFixture(Of SqlServerStandIn)

    Private ReadOnly db As SqlServerStandIn

    Public Sub New(fixture As SqlServerStandIn)
        db = fixture
    End Sub

    ''' <summary>
    ''' Each call builds a new adapter on its own connection, so the tests share no open connection.
    ''' </summary>
    Private Function Transactions() As TransactionsTableAdapter
        Dim a As New TransactionsTableAdapter()
        a.Connection = New SqlConnection(db.MainConnectionString)
        Return a
    End Function

    Private Function AddWeighing(table As DataSetMain.TransactionsDataTable, net As Single, snapshot As Byte()) As DataSetMain.TransactionsRow
        Dim row = table.NewTransactionsRow()
        ' The 10 milliseconds check that the stored DateTime keeps sub-second precision.
        row.DateTime = New DateTime(2026, 3, 4, 5, 6, 7, 10)
        ' Gross is always net + 0.5, so 12.25 gives 12.75.
        row.Net = net : row.Tare = 0.5F : row.Gross = net + 0.5F
        row.Code_1 = "Lot 7" : row.Device = "Scale A" : row.Workstation = "WS1" : row.Progressive = 42
        ' Without a snapshot the column stays DBNull.
        If snapshot IsNot Nothing Then row.Snapshot = snapshot
        table.AddTransactionsRow(row)
        Return row
    End Function

    <Fact>
    Public Sub WeighingStoredThroughUpdateComesBackWithItsIdAndValues()
        Dim table As New DataSetMain.TransactionsDataTable()
        Dim row = AddWeighing(table, 12.25F, New Byte() {1, 2, 3, 255})
        ' Update returns the number of rows written. The new identity is written back into row.ID.
        Assert.Equal(1, Transactions().Update(table))
        Assert.True(row.ID > 0)

        Dim back As New DataSetMain.TransactionsDataTable()
        Transactions().FillSnapshot(back, row.ID)
        Assert.Equal(1, back.Count)
        Dim r = back(0)
        Assert.Equal(12.25F, r.Net)
        Assert.Equal(12.75F, r.Gross)
        Assert.Equal(New DateTime(2026, 3, 4, 5, 6, 7, 10), r.DateTime)
        Assert.Equal("Lot 7", r.Code_1)
        Assert.Equal(42, r.Progressive)
        Assert.Equal(New Byte() {1, 2, 3, 255}, r.Snapshot)
        ' Columns that were never set come back as DBNull.
        Assert.True(r.IsCode_2Null())
        Assert.True(r.IsPlatformNull())
        Assert.True(r.IsPiecesNull())
    End Sub

    <Fact>
    Public Sub FillTop1000ListsNewestFirstWithoutSnapshots()
        Dim table As New DataSetMain.TransactionsDataTable()
        AddWeighing(table, 1, New Byte() {9})
        Dim newest = AddWeighing(table, 2, New Byte() {8})
        Transactions().Update(table)

        Dim list As New DataSetMain.TransactionsDataTable()
        Transactions().FillTop1000(list)
        Assert.Equal(newest.ID, list(0).ID)
        ' Strictly decreasing IDs, and the list never loads the snapshot column, even for rows
        ' that have one.
        For i As Integer = 1 To list.Count - 1
            Assert.True(list(i - 1).ID > list(i).ID)
            Assert.True(list(i).IsSnapshotNull())
        Next
        Dim one As New DataSetMain.TransactionsDataTable()
        ' FillSnapshot is the query that returns the blob for a single ID.
        Transactions().FillSnapshot(one, newest.ID)
        Assert.Equal(New Byte() {8}, one(0).Snapshot)
    End Sub

    <Fact>
    Public Sub DevicesAndConnectionsInsertUpdateAndFill()
        Dim devices As New DevicesTableAdapter() With {.Connection = New SqlConnection(db.MainConnectionString)}
        Dim dt As New DataSetMain.DevicesDataTable()
        Dim d = dt.NewDevicesRow()
        d.Name = "Scale B" : d.IP = "127.0.0.1" : d.UM = 1 : d.Status = 1 : d.Workstation = "WS2"
        dt.AddDevicesRow(d)
        devices.Update(dt)
        ' After the insert the row is unchanged, so this Update writes only the status change, and
        ' the count of 1 shows it.
        d.Status = 0
        Assert.Equal(1, devices.Update(dt))

        Dim connections As New ConnectionsTableAdapter() With {.Connection = New SqlConnection(db.MainConnectionString)}
        Dim ct As New DataSetMain.ConnectionsDataTable()
        Dim c = ct.NewConnectionsRow()
        ' The connection refers to the device's ID generated by the insert above.
        c.Device = d.ID : c.Status = 1 : c.Workstation = "WS2"
        ct.AddConnectionsRow(c)
        connections.Update(ct)
        c.Status = 2
        Assert.Equal(1, connections.Update(ct))

        Dim dt2 As New DataSetMain.DevicesDataTable()
        devices.Fill(dt2)
        Assert.Equal(0, dt2.FindByID(d.ID).Status)
        Assert.True(dt2.FindByID(d.ID).IsSnapshotUrlNull())
        Dim ct2 As New DataSetMain.ConnectionsDataTable()
        connections.Fill(ct2)
        Assert.Equal(2, ct2.FindByID(c.ID).Status)
        Assert.Equal(d.ID, ct2.FindByID(c.ID).Device)
    End Sub

    <Fact>
    Public Sub UserDataFillTakesTheNewestRowLikeTheCode()
        Dim users As New UserDataTableAdapter() With {.Connection = New SqlConnection(db.MainConnectionString)}
        users.Insert("BAR1", "H", Nothing, Nothing, Nothing, Nothing, Nothing, "old", Nothing, Nothing, Nothing, Nothing, Nothing)
        users.Insert("BAR2", "H", Nothing, Nothing, Nothing, Nothing, Nothing, "new", Nothing, Nothing, Nothing, Nothing, Nothing)
        users.Insert("FOO", "H", Nothing, Nothing, Nothing, Nothing, Nothing, "other", Nothing, Nothing, Nothing, Nothing, Nothing)
        Dim table As New DataSetMain.UserDataDataTable()
        ' "BAR%" matches BAR1 and BAR2, yet Fill returns one row, and it is the newer one.
        Assert.Equal(1, users.Fill(table, "BAR%"))
        Assert.Equal("new", table(0).Text_1)
    End Sub

    <Fact>
    Public Sub FailingStatementRaisesSqlExceptionAndTheConnectionStaysUsable()
        Dim adapter = Transactions()
        adapter.Connection.Open()
        Dim bad As New SqlCommand("UPDATE NoSuchTable SET X = 1", adapter.Connection)
        ' The failed statement must not close the connection: FillTop1000 on the same open
        ' connection has to succeed.
        Assert.Throws(Of SqlException)(Sub() bad.ExecuteNonQuery())
        Dim table As New DataSetMain.TransactionsDataTable()
        adapter.FillTop1000(table)
        adapter.Connection.Close()
    End Sub

End Class
