''' <summary>
''' Lets the user pick a supplier and then one of that supplier's magazines, and shows the
''' magazine's code and its distribution rows in a grid. The constructor fills the supplier list.
''' Choosing a supplier refills the magazine list. Choosing a magazine first looks up its code into
''' txtMagazineCode and then queries Distribute using that text, so the lookup must run before the
''' distribution query. All queries share one connection and one data adapter, whose command text
''' and parameters are replaced before each fill; each query method opens and closes the connection
''' itself.
''' </summary>
Public Class Form1

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call
        Call subFillcboSupplierName()
    End Sub

    Private Sub subFillcboSupplierName()
        Try
            ListingConnection.Open()
            ' Dropping the previous tables makes Tables(0) below hold only this query's rows
            ' rather than rows merged into an earlier result.
            ListingDataSet.Tables.Clear()
            ListingDataAdapter.SelectCommand.CommandText = "SELECT SupplierName FROM Supplier ORDER BY SupplierName"
            ListingDataAdapter.Fill(ListingDataSet)

            Dim dataTable As DataTable = ListingDataSet.Tables(0)
            Dim rowIndex As Integer
            ' Both branches clear the list, so an empty result leaves the combo box empty.
            If dataTable.Rows.Count <> 0 Then
                Me.cboSupplierName.Items.Clear()
                For rowIndex = 0 To dataTable.Rows.Count - 1
                    Me.cboSupplierName.Items.Add(Convert.ToString(dataTable.Rows(rowIndex).Item(0)))
                Next
            Else
                Me.cboSupplierName.Items.Clear()
            End If

        Catch exceptionErr As System.Data.OleDb.OleDbException
            MessageBox.Show(exceptionErr.ToString(), Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Error)
        Catch exceptionErr As InvalidOperationException
            ' Besides other causes, this catches Open on a connection that is already open.
            MessageBox.Show(exceptionErr.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Error)
        Finally
            ' The connection is closed whether or not the fill succeeded, so the next query method
            ' can open it again.
            ListingConnection.Close()
        End Try
    End Sub

    Private Sub cboSupplierName_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboSupplierName.SelectedIndexChanged
        ' The grid is bound to a table in DistributeDataSet, so clearing it empties the grid until
        ' a magazine of the new supplier is chosen.
        DistributeDataSet.Clear()
        Call subFillcboMagazineName()
    End Sub

    Private Sub subFillcboMagazineName()
        Try
            ListingConnection.Open()
            ListingDataSet.Tables.Clear()
            ' The command is shared, so parameters from an earlier query must be removed or they
            ' would bind to the ? placeholders first.
            ListingDataAdapter.SelectCommand.Parameters.Clear()
            ListingDataAdapter.SelectCommand.CommandText = "SELECT MagazineName FROM Magazine WHERE SupplierName LIKE ? ORDER BY MagazineName"
            ' OLE DB binds ? placeholders by position, not by the name given here; with no
            ' wildcard in the value, LIKE matches the whole supplier name.
            ListingDataAdapter.SelectCommand.Parameters.AddWithValue("SupplierName", Convert.ToString(cboSupplierName.SelectedItem))

            ListingDataAdapter.Fill(ListingDataSet)

            Dim dataTable As DataTable = ListingDataSet.Tables(0)
            Dim rowIndex As Integer
            If dataTable.Rows.Count <> 0 Then
                Me.cboMagazineName.Items.Clear()
                For rowIndex = 0 To dataTable.Rows.Count - 1
                    Me.cboMagazineName.Items.Add(Convert.ToString(dataTable.Rows(rowIndex).Item(0)))
                Next
            Else
                Me.cboMagazineName.Items.Clear()
            End If

        Catch exceptionErr As System.Data.OleDb.OleDbException
            MessageBox.Show(exceptionErr.ToString(), Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Error)
        Catch exceptionErr As InvalidOperationException
            MessageBox.Show(exceptionErr.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Error)
        Finally
            ListingConnection.Close()
        End Try
    End Sub

    Private Sub cboMagazineName_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboMagazineName.SelectedIndexChanged
        ' The order matters: subRetrieveDistribute reads txtMagazineCode.Text, which
        ' subRetrieveMagazineDetails sets.
        Call subRetrieveMagazineDetails()
        Call subRetrieveDistribute()
    End Sub

    Private Sub subRetrieveMagazineDetails()
        Try
            ListingConnection.Open()
            ListingDataSet.Tables.Clear()
            ListingDataAdapter.SelectCommand.Parameters.Clear()
            ListingDataAdapter.SelectCommand.CommandText = "SELECT MagazineCode FROM Magazine WHERE MagazineName LIKE ?"
            ListingDataAdapter.SelectCommand.Parameters.AddWithValue("MagazineName", Convert.ToString(cboMagazineName.SelectedItem))
            ListingDataAdapter.Fill(ListingDataSet)
            ' This runs while the connection is still open but only reads the already filled
            ' dataset.
            subDisplayMagazineDetails(ListingDataSet)

        Catch exceptionErr As System.Data.OleDb.OleDbException
            MessageBox.Show(exceptionErr.ToString(), Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Error)
        Catch exceptionErr As InvalidOperationException
            MessageBox.Show(exceptionErr.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Error)
        Finally
            ListingConnection.Close()
        End Try
    End Sub

    Private Sub subDisplayMagazineDetails(ByVal dataSet As DataSet)
        Try
            Dim dataTable As DataTable = dataSet.Tables(0)
            ' Only the first row is used, so if several magazines share a name, the first code
            ' returned wins.
            txtMagazineCode.Text = Convert.ToString(dataTable.Rows(0).Item(0))

        Catch exceptionErr As System.Data.OleDb.OleDbException
            MessageBox.Show(exceptionErr.ToString(), Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End Try
    End Sub

    Private Sub subRetrieveDistribute()
        Try
            ListingConnection.Open()
            ' This separate dataset keeps the grid's table from being wiped by the other lookups,
            ' which clear ListingDataSet.
            DistributeDataSet.Tables.Clear()
            ListingDataAdapter.SelectCommand.Parameters.Clear()
            ' The two parameters below are added in the same order as the placeholders, code first
            ' and then name.
            ListingDataAdapter.SelectCommand.CommandText = "SELECT ClientCode, ClientName, Taken, Return, Sold, Pec, NetPrice, TotalPrice, MagazineCode, MagazineName FROM Distribute WHERE MagazineCode LIKE ? AND MagazineName LIKE ? ORDER BY ClientCode"
            ListingDataAdapter.SelectCommand.Parameters.AddWithValue("MagazineCode", txtMagazineCode.Text)
            ListingDataAdapter.SelectCommand.Parameters.AddWithValue("MagazineName", Convert.ToString(cboMagazineName.SelectedItem))

            ListingDataAdapter.Fill(DistributeDataSet)
            DataGrid.DataSource = DistributeDataSet.Tables(0)

            Dim intCounter As Integer
            ' Only index 2, which is Taken in the select list, stays editable; every other column
            ' is read-only.
            For intCounter = 0 To DistributeDataSet.Tables(0).Columns.Count - 1

                If intCounter = 2 Then
                    DistributeDataSet.Tables(0).Columns(intCounter).ReadOnly = False
                Else
                    DistributeDataSet.Tables(0).Columns(intCounter).ReadOnly = True
                End If

            Next
            ' TotalPrice becomes a computed column that is recalculated when Taken is edited; for
            ' example, Taken 3 with NetPrice 2.50 gives 7.50.
            DistributeDataSet.Tables(0).Columns("TotalPrice").Expression = "Taken * NetPrice"
            Dim cs As New DataGridTextBoxColumn
            Dim tsDistributeTable As New DataGridTableStyle
            With cs
                .Alignment = HorizontalAlignment.Right
                .MappingName = "Taken"
                .HeaderText = "Taken"
                .Width = 30
                .ReadOnly = False
                .NullText = Nothing
            End With
            tsDistributeTable.GridColumnStyles.Add(cs)
            ' The style is added only on the first load; later loads build a new style that is
            ' never attached, so the grid keeps the first one.
            If DataGrid.TableStyles.Count = 0 Then DataGrid.TableStyles.Add(tsDistributeTable)
        Catch exceptionErr As System.Data.OleDb.OleDbException
            MessageBox.Show(exceptionErr.ToString(), Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Error)
        Catch exceptionErr As InvalidOperationException
            MessageBox.Show(exceptionErr.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Error)
        Finally
            ListingConnection.Close()
        End Try
    End Sub

End Class
