' Drives Form1 as the program creates it, on a database made from the shipped schema in a folder
' of its own, which becomes the current folder so that Database\Database.mdb is found there.
Public Class Form1Tests
    Implements IDisposable

    ''' <summary>
    ''' This is a fresh folder under the temp path that holds Database\Database.mdb; Dispose deletes
    ''' it with everything in it.
    ''' </summary>
    Private ReadOnly folder As String
    Private ReadOnly form As DataGrid.Form1

    Public Sub New()
        ' xUnit builds a new instance for each test, so every test gets its own random folder and
        ' an unshared database.
        folder = IO.Path.Combine(IO.Path.GetTempPath(), IO.Path.GetRandomFileName())
        IO.Directory.CreateDirectory(IO.Path.Combine(folder, "Database"))
        ' SQLite creates this file on open here, so the stub's connection, which refuses a missing
        ' file, finds it later.
        Using connection As New SqliteConnection("Data Source=" & IO.Path.Combine(folder, "Database", "Database.mdb"))
            connection.Open()
            ' The shipped schema script goes to ExecuteNonQuery as one command text, before any
            ' rows are added.
            Execute(connection, IO.File.ReadAllText(IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "Database.sql")))
            ' Suppliers are inserted out of order, so the supplier list can only come out sorted
            ' if the form sorts it; Mid Media gets no magazines.
            For Each supplier As String In {"Zeta Press", "Alpha Books", "Mid Media"}
                Execute(connection, "INSERT INTO Supplier VALUES (?)", supplier)
            Next
            ' Each String() is passed as the whole ParamArray and binds in order to code, name,
            ' supplier; M2 comes before M1 so the magazine list must be sorted too.
            For Each magazine As String() In {({"M2", "Weekly", "Alpha Books"}), ({"M1", "Autos", "Alpha Books"}), ({"M3", "Zine", "Zeta Press"})}
                Execute(connection, "INSERT INTO Magazine VALUES (?, ?, ?)", magazine)
            Next
            ' Totals are stored as 0, so any non-zero total comes from the form; C5 names Autos
            ' but has code M9, so Autos (M1) shows only C3.
            For Each record As Object() In {({"C2", "Bob", 12, 2.5, "M2", "Weekly"}), ({"C1", "Ann", 5, 2.5, "M2", "Weekly"}), ({"C3", "Cid", 7, 4.0, "M1", "Autos"}), ({"C5", "Eve", 1, 1.0, "M9", "Autos"}), ({"C4", "Dee", 3, 1.5, "M3", "Zine"})}
                Execute(connection, "INSERT INTO Distribute VALUES (?, ?, ?, 0, 0, 0, ?, 0, ?, ?)", record)
            Next
        End Using
        Environment.CurrentDirectory = folder
        ' The form must be built after the folder switch, because the supplier list is already
        ' filled without showing the form.
        form = New DataGrid.Form1()
    End Sub

    ''' <summary>
    ''' The values bind in order to the ? placeholders.
    ''' </summary>
    Private Shared Sub Execute(ByVal connection As SqliteConnection, ByVal sql As String, ParamArray ByVal values As Object())
        Using command As New SqliteCommand(sql, connection)
            For Each value As Object In values
                command.Parameters.Add(New SqliteParameter With {.Value = value})
            Next
            command.ExecuteNonQuery()
        End Using
    End Sub

    Private Function Combo(ByVal name As String) As ComboBox
        Return CType(form.Controls(name), ComboBox)
    End Function

    Private Function Grid() As DataTable
        ' This throws InvalidCastException if the grid's DataSource is not a DataTable.
        Return CType(CType(form.Controls("DataGrid"), System.Windows.Forms.DataGrid).DataSource, DataTable)
    End Function

    Private Shared Function Column(ByVal table As DataTable, ByVal name As String) As Object()
        Return table.Rows.Cast(Of DataRow)().Select(Function(row) row(name)).ToArray()
    End Function

    Public Sub Dispose() Implements IDisposable.Dispose
        form.Dispose()
        IO.Directory.Delete(folder, True)
    End Sub

    <Fact>
    Public Sub StartListsEverySupplierSorted()
        Assert.Equal({"Alpha Books", "Mid Media", "Zeta Press"}, Combo("cboSupplierName").Items.Cast(Of String)())
    End Sub

    <Fact>
    Public Sub PickingASupplierListsItsMagazinesSortedAndDropsEarlierRecords()
        Combo("cboSupplierName").SelectedItem = "Alpha Books"
        Assert.Equal({"Autos", "Weekly"}, Combo("cboMagazineName").Items.Cast(Of String)())
        Combo("cboMagazineName").SelectedItem = "Weekly"

        Combo("cboSupplierName").SelectedItem = "Zeta Press"

        Assert.Equal({"Zine"}, Combo("cboMagazineName").Items.Cast(Of String)())
        ' The Zeta Press record for Zine (C4) stays hidden until a magazine is picked, so the grid
        ' is empty here.
        Assert.Empty(Grid().Rows)
    End Sub

    <Fact>
    Public Sub PickingAMagazineShowsItsCodeAndRecordsWithOnlyTakenWritable()
        Combo("cboSupplierName").SelectedItem = "Alpha Books"
        Combo("cboMagazineName").SelectedItem = "Weekly"

        Assert.Equal("M2", form.Controls("txtMagazineCode").Text)
        Assert.Equal(New Object() {"C1", "C2"}, Column(Grid(), "ClientCode"))
        Assert.Equal({"ClientCode", "ClientName", "Taken", "Return", "Sold", "Pec", "NetPrice", "TotalPrice", "MagazineCode", "MagazineName"}, Grid().Columns.Cast(Of DataColumn)().Select(Function(c) c.ColumnName))
        Assert.Equal({"Taken"}, Grid().Columns.Cast(Of DataColumn)().Where(Function(c) Not c.ReadOnly).Select(Function(c) c.ColumnName))
    End Sub

    <Fact>
    Public Sub EditingTakenRecomputesTotalPrice()
        Combo("cboSupplierName").SelectedItem = "Alpha Books"
        Combo("cboMagazineName").SelectedItem = "Weekly"

        ' Rows come ordered C1, C2, so row 0 is Ann, who was seeded with 5 taken.
        Grid().Rows(0)("Taken") = 12

        ' 12 taken × 2.5 net price = 30.
        Assert.Equal(30.0, Grid().Rows(0)("TotalPrice"))
    End Sub

    <Fact>
    Public Sub PickingASecondMagazineShowsItsOwnRecords()
        Combo("cboSupplierName").SelectedItem = "Alpha Books"
        Combo("cboMagazineName").SelectedItem = "Weekly"
        Combo("cboMagazineName").SelectedItem = "Autos"

        Assert.Equal("M1", form.Controls("txtMagazineCode").Text)
        Assert.Equal(New Object() {"C3"}, Column(Grid(), "ClientCode"))
        ' 7 × 4.0 = 28, although the stored total is 0, so totals are worked out when the records
        ' load.
        Assert.Equal(New Object() {28.0}, Column(Grid(), "TotalPrice"))
    End Sub

End Class
