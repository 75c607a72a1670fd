''' <summary>
''' A form that copies the rows of one table from a source SQL Server database into a destination
''' database. The user tests the source connection, which enables the table picker and Get Data. Get
''' Data runs a select on the chosen table and keeps the rows in a typed source DataTable field.
''' After the destination test enables Insert, the stored rows are marked as new and copied into a
''' typed destination table, and that table's adapter writes them out as inserts. The two
''' connections, WorkingTable and the five source tables are shared between clicks, so the steps
''' must run in that order.
''' </summary>
Public Class frmTableCopy

    ' Structures For SQL Connections
    Dim fmt_connection As String = "Data Source={0};Initial Catalog={1};Persist Security Info=True;User ID={2};Password={3}"
    ''' <summary>
    ''' The table name goes in unquoted, so "Assets" gives "Select * from Assets", and any name must
    ''' be valid SQL as written.
    ''' </summary>
    Dim fmt_CmdSelect As String = "Select * from {0}"

    ' Actual SQL Connections
    Dim cnSource As SqlClient.SqlConnection
    Dim cnDestin As SqlClient.SqlConnection

    ' Destination Table Adapters
    Dim taDest_Assets As dsNORVOVIKArmoryDestTableAdapters.AssetsTableAdapter
    Dim taDest_AssetTypes As dsNORVOVIKArmoryDestTableAdapters.AssetTypesTableAdapter
    Dim taDest_Employees As dsNORVOVIKArmoryDestTableAdapters.EmployeesTableAdapter
    Dim taDest_Locations As dsNORVOVIKArmoryDestTableAdapters.LocationsTableAdapter
    Dim taDest_Users As dsNORVOVIKArmoryDestTableAdapters.UsersTableAdapter

    ' Temporary Datatables For Source DB
    Dim tblAssets As dsSourceNORVOVIKArmory.AssetsDataTable
    Dim tblAssetTypes As dsSourceNORVOVIKArmory.AssetTypesDataTable
    Dim tblEmployees As dsSourceNORVOVIKArmory.EmployeesDataTable
    Dim tblLocations As dsSourceNORVOVIKArmory.LocationsDataTable
    Dim tblUsers As dsSourceNORVOVIKArmory.UsersDataTable

    ' Basic Data Adapter
    Dim daSource As SqlClient.SqlDataAdapter
    ''' <summary>
    ''' Set by the test handlers, but the later steps are gated by which buttons are enabled.
    ''' </summary>
    Dim SourceConnected As Boolean = False
    Dim DestinConnected As Boolean = True

    ''' <summary>
    ''' Holds the combo's table name and selects both the query and the Case that runs in Get Data
    ''' and Insert. It stays empty until a selection is made.
    ''' </summary>
    Dim WorkingTable As String = String.Empty


    Private Sub btnTestSourceConn_Click(sender As Object, e As EventArgs) Handles btnTestSourceConn.Click
        Try
            ' Each test builds a new connection object, and later reads use the one from the last
            ' test. The builder quotes each typed value, so a ";" in a password stays part of it.
            cnSource = New SqlClient.SqlConnection(New SqlClient.SqlConnectionStringBuilder(String.Format(fmt_connection, "", "", "", "")) With {.DataSource = txtSourceServer.Text, .InitialCatalog = txtSourceDB.Text, .UserID = txtSourceUserID.Text, .Password = txtSourcePW.Text}.ConnectionString)
            ' Open throws on a bad server or login, so failures usually land in the Catch rather
            ' than the Else branch.
            cnSource.Open()

            If cnSource.State = ConnectionState.Open Then
                SourceConnected = True
                lblSourceTestResult.Text = "Connection Passed"
                cboSourceTable.Enabled = True
                btnGetData.Enabled = True
                ' The connection is stored closed, which works because the data adapter opens a
                ' closed connection for Fill and closes it again afterwards.
                cnSource.Close()
            Else
                SourceConnected = False
                lblSourceTestResult.Text = "Connection Failed"
                cboSourceTable.Enabled = False
                btnGetData.Enabled = False
            End If
        Catch ex As Exception
            SourceConnected = False
            lblSourceTestResult.Text = "Connection Failed"
            cboSourceTable.Enabled = False
            btnGetData.Enabled = False
            MsgBox("Test Error" & ex.ToString)
        End Try
    End Sub

    Private Sub btnTestDestConn_Click(sender As Object, e As EventArgs) Handles btnTestDestConn.Click
        Try
            ' The same as the source test, but for the destination. Each click replaces cnDestin,
            ' and Insert uses whichever connection was built last.
            cnDestin = New SqlClient.SqlConnection(New SqlClient.SqlConnectionStringBuilder(String.Format(fmt_connection, "", "", "", "")) With {.DataSource = txtDestServer.Text, .InitialCatalog = txtDestDB.Text, .UserID = txtDestUserID.Text, .Password = txtDestPW.Text}.ConnectionString)
            cnDestin.Open()

            If cnDestin.State = ConnectionState.Open Then
                DestinConnected = True
                lblDestinTestResult.Text = "Connection Passed"
                btnInsertData.Enabled = True
                ' Closed here too, since the adapter's Update opens and closes a closed connection
                ' itself.
                cnDestin.Close()
            Else
                DestinConnected = False
                lblDestinTestResult.Text = "Connection Failed"
                btnInsertData.Enabled = False
            End If
        Catch ex As Exception
            DestinConnected = False
            lblDestinTestResult.Text = "Connection Failed"
            btnInsertData.Enabled = False
            MsgBox("Test Error" & ex.ToString)
        End Try

    End Sub

    Private Sub cboSourceTable_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cboSourceTable.SelectedIndexChanged
        ' If the selection changes between Get Data and Insert, Insert takes the Case for the new
        ' name, whose source table may never have been filled.
        WorkingTable = cboSourceTable.Text
    End Sub

    Private Sub btnGetData_Click(sender As Object, e As EventArgs) Handles btnGetData.Click
        Try
            Dim RowsAffected As Integer = 0

            ' Each fetch builds a fresh adapter for the current table name, so the previous one is
            ' released first.
            If daSource IsNot Nothing Then
                daSource.Dispose()
                daSource = Nothing
            End If

            daSource = New SqlClient.SqlDataAdapter(String.Format(fmt_CmdSelect, WorkingTable), cnSource)

            ' Five names get a typed table. Any other name fills a throwaway table, so
            ' RowsAffected stays 0 and Insert has nothing to copy for it.
            Select Case WorkingTable
                Case "Assets"
                    ' A new table on every fetch means a repeated Get Data replaces the earlier
                    ' rows instead of adding them.
                    tblAssets = New dsSourceNORVOVIKArmory.AssetsDataTable()
                    daSource.Fill(tblAssets)
                    RowsAffected = tblAssets.Rows.Count()

                Case "AssetTypes"
                    tblAssetTypes = New dsSourceNORVOVIKArmory.AssetTypesDataTable()
                    daSource.Fill(tblAssetTypes)
                    RowsAffected = tblAssetTypes.Rows.Count()

                Case "Employees"
                    tblEmployees = New dsSourceNORVOVIKArmory.EmployeesDataTable()
                    daSource.Fill(tblEmployees)
                    RowsAffected = tblEmployees.Rows.Count()

                Case "Locations"
                    tblLocations = New dsSourceNORVOVIKArmory.LocationsDataTable()
                    daSource.Fill(tblLocations)
                    RowsAffected = tblLocations.Rows.Count()

                Case "Users"
                    tblUsers = New dsSourceNORVOVIKArmory.UsersDataTable()
                    daSource.Fill(tblUsers)
                    RowsAffected = tblUsers.Rows.Count()

                Case Else
                    daSource.Fill(New DataTable())
            End Select

            ' The label's Tag holds a format string such as "{0} rows", which with 12 rows shows
            ' "12 rows". If the Tag is empty, ToString throws and the Catch reports it.
            lblRowsSelected.Text = String.Format(lblRowsSelected.Tag.ToString(), RowsAffected)
        Catch ex As Exception
            MsgBox("Test Error" & ex.ToString)
        End Try

    End Sub

    Private Sub btnInsertData_Click(sender As Object, e As EventArgs) Handles btnInsertData.Click
        Try
            Dim RowsAffected As Integer = 0

            Select Case WorkingTable
                Case "Assets"
                    ' The adapter's connection is swapped for the tested destination, so the rows
                    ' go to the server typed into the form.
                    taDest_Assets = New dsNORVOVIKArmoryDestTableAdapters.AssetsTableAdapter
                    taDest_Assets.Connection = cnDestin

                    Dim ttblDest_Assets As New dsNORVOVIKArmoryDest.AssetsDataTable
                    ' This needs Get Data to have filled tblAssets first. Otherwise it is Nothing,
                    ' the loop throws and the Catch shows the error.
                    For Each tblrow As dsSourceNORVOVIKArmory.AssetsRow In tblAssets.Rows
                        ' Fill leaves rows Unchanged and ImportRow keeps each row's state, so
                        ' without SetAdded the Update would find nothing to insert. A second
                        ' Insert without a new Get Data throws here, because these source rows are
                        ' still Added.
                        tblrow.SetAdded()
                        ' Values are copied into the destination schema by matching column names.
                        ttblDest_Assets.ImportRow(tblrow)
                    Next
                    ' Update runs the insert command for each Added row and returns how many rows
                    ' it wrote. A failing row, such as a duplicate key, throws to the Catch before
                    ' the label is updated.
                    RowsAffected = taDest_Assets.Update(ttblDest_Assets)

                    ' The adapter and the temporary table are built fresh on every click, so both
                    ' are disposed here.
                    taDest_Assets.Dispose()
                    ttblDest_Assets.Dispose()
                    taDest_Assets = Nothing
                    ttblDest_Assets = Nothing

                ' The AssetTypes case follows the same steps as Assets, reading from
                ' tblAssetTypes.
                Case "AssetTypes"
                    taDest_AssetTypes = New dsNORVOVIKArmoryDestTableAdapters.AssetTypesTableAdapter
                    taDest_AssetTypes.Connection = cnDestin

                    Dim ttblDest_AssetTypes As New dsNORVOVIKArmoryDest.AssetTypesDataTable
                    For Each tblrow As dsSourceNORVOVIKArmory.AssetTypesRow In tblAssetTypes.Rows
                        tblrow.SetAdded()
                        ttblDest_AssetTypes.ImportRow(tblrow)
                    Next
                    RowsAffected = taDest_AssetTypes.Update(ttblDest_AssetTypes)

                    taDest_AssetTypes.Dispose()
                    ttblDest_AssetTypes.Dispose()
                    taDest_AssetTypes = Nothing
                    ttblDest_AssetTypes = Nothing

                ' The Employees case uses the same steps as Assets, and it needs tblEmployees to
                ' have been filled by Get Data.
                Case "Employees"
                    taDest_Employees = New dsNORVOVIKArmoryDestTableAdapters.EmployeesTableAdapter
                    taDest_Employees.Connection = cnDestin

                    Dim ttblDest_Employees As New dsNORVOVIKArmoryDest.EmployeesDataTable
                    For Each tblrow As dsSourceNORVOVIKArmory.EmployeesRow In tblEmployees.Rows
                        tblrow.SetAdded()
                        ttblDest_Employees.ImportRow(tblrow)
                    Next
                    RowsAffected = taDest_Employees.Update(ttblDest_Employees)

                    taDest_Employees.Dispose()
                    ttblDest_Employees.Dispose()
                    taDest_Employees = Nothing
                    ttblDest_Employees = Nothing

                ' The Locations case uses the same steps as Assets, reading from tblLocations.
                Case "Locations"
                    taDest_Locations = New dsNORVOVIKArmoryDestTableAdapters.LocationsTableAdapter
                    taDest_Locations.Connection = cnDestin

                    Dim ttblDest_Locations As New dsNORVOVIKArmoryDest.LocationsDataTable
                    For Each tblrow As dsSourceNORVOVIKArmory.LocationsRow In tblLocations.Rows
                        tblrow.SetAdded()
                        ttblDest_Locations.ImportRow(tblrow)
                    Next
                    RowsAffected = taDest_Locations.Update(ttblDest_Locations)

                    taDest_Locations.Dispose()
                    ttblDest_Locations.Dispose()
                    taDest_Locations = Nothing
                    ttblDest_Locations = Nothing

                ' The Users case uses the same steps as Assets, reading from tblUsers.
                Case "Users"
                    taDest_Users = New dsNORVOVIKArmoryDestTableAdapters.UsersTableAdapter
                    taDest_Users.Connection = cnDestin

                    Dim ttblDest_Users As New dsNORVOVIKArmoryDest.UsersDataTable
                    For Each tblrow As dsSourceNORVOVIKArmory.UsersRow In tblUsers.Rows
                        tblrow.SetAdded()
                        ttblDest_Users.ImportRow(tblrow)
                    Next
                    RowsAffected = taDest_Users.Update(ttblDest_Users)

                    taDest_Users.Dispose()
                    ttblDest_Users.Dispose()
                    taDest_Users = Nothing
                    ttblDest_Users = Nothing

            End Select

            ' Uses the Tag format in the same way as the Get Data label. If the name matched no
            ' Case, it shows 0.
            lblRowsAffected.Text = String.Format(lblRowsAffected.Tag.ToString(), RowsAffected)
        Catch ex As Exception
            ' Covers a missing source table, a second insert without a new fetch, and errors from
            ' the database during Update.
            MsgBox("Test Error" & ex.ToString)
        End Try
    End Sub

End Class
