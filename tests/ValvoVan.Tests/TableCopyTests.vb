''' <summary>
''' The jobs of the "Copy DB Tables" window, clicked through frmTableCopy as the program's start
''' creates it, against two SQL Server stand-ins from stubs/: a source made from the schema and
''' SampleRows.sql, and an empty destination made from the schema.
''' </summary>
Public Class TableCopyTests
    Implements IDisposable

    ''' <summary>
    ''' The tables that the GetData and InsertData tests go through in this order, one after another
    ''' on the same form and servers.
    ''' </summary>
    Private Shared ReadOnly Tables As String() = {"Assets", "AssetTypes", "Employees", "Locations", "Users"}
    ''' <summary>
    ''' A new random folder for each instance; xUnit builds one instance per test, so every test
    ''' gets its own servers, database files and form, and Dispose deletes them.
    ''' </summary>
    Private ReadOnly folder As String = Path.Combine(Path.GetTempPath(), Path.GetRandomFileName())
    Private ReadOnly servers As New List(Of Process)
    Private ReadOnly sourceServer As String
    Private ReadOnly destServer As String
    Private ReadOnly form As Form

    Public Sub New()
        ' Both servers are started and ready before the form exists, because StartServer waits for
        ' each one's startup line.
        sourceServer = StartServer("source", "NORVOVIKArmory.sql", "SampleRows.sql")
        destServer = StartServer("dest", "NORVOVIKArmory.sql")
        ' The start: My.MyApplication.OnCreateMainForm sets the main form, which is then shown.
        Dim app = Activator.CreateInstance(GetType(ValvoVan.frmTableCopy).Assembly.GetType("ValvoVan.My.MyApplication"), True)
        app.GetType().GetMethod("OnCreateMainForm", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(app, Nothing)
        form = CType(app.GetType().GetProperty("MainForm", BindingFlags.Instance Or BindingFlags.NonPublic).GetValue(app), Form)
        form.Show()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        form.Dispose()
        For Each server In servers
            ' WaitForExit lets each server release its database file before the folder is deleted
            ' below.
            server.Kill()
            server.WaitForExit()
        Next
        ' Closes the connections that SqlClient keeps pooled to the servers that were just
        ' stopped.
        SqlConnection.ClearAllPools()
        Directory.Delete(folder, True)
    End Sub

    <Fact>
    Public Sub StartOpensTheCopyWindow()
        Assert.IsType(Of ValvoVan.frmTableCopy)(form)
        Assert.Equal("Copy DB Tables", form.Text)
        Assert.True(Find(Of GroupBox)("gbSource").Visible)
        Assert.True(Find(Of GroupBox)("gbDestination").Visible)
        Assert.False(Find(Of Button)("btnGetData").Enabled)
        Assert.False(Find(Of Button)("btnInsertData").Enabled)
    End Sub

    <Fact>
    Public Sub SourceTestPassesAndEnablesTheTableList()
        ' A ";" in the password is part of the password, not the end of a connection string key.
        Assert.Null(TestSource("NORVOVIKArmory", "se;cret"))
        Assert.Equal("Connection Passed", Find(Of Label)("lblSourceTestResult").Text)
        Assert.True(Find(Of ComboBox)("cboSourceTable").Enabled)
        Assert.True(Find(Of Button)("btnGetData").Enabled)
    End Sub

    <Fact>
    Public Sub SourceTestOfAnUnknownDatabaseShowsTheServerMessage()
        ' A passing test comes first, so the asserts below show that a failure takes back what the
        ' pass enabled.
        TestSource("NORVOVIKArmory")
        Dim message = TestSource("NoSuchArmory")
        Assert.StartsWith("Test Error", message)
        Assert.Contains("Cannot open database ""NoSuchArmory"" requested by the login. The login failed.", message)
        Assert.Equal("Connection Failed", Find(Of Label)("lblSourceTestResult").Text)
        Assert.False(Find(Of ComboBox)("cboSourceTable").Enabled)
        Assert.False(Find(Of Button)("btnGetData").Enabled)
    End Sub

    <Fact>
    Public Sub DestinationTestPassesAndEnablesInsertData()
        Assert.Null(TestDestination("NORVOVIKArmory", "se;cret"))
        Assert.Equal("Connection Passed", Find(Of Label)("lblDestinTestResult").Text)
        Assert.True(Find(Of Button)("btnInsertData").Enabled)
    End Sub

    <Fact>
    Public Sub DestinationTestOfAnUnknownDatabaseDisablesInsertData()
        ' A passing test comes first, so the asserts below show that a failure disables InsertData
        ' again after it was enabled.
        TestDestination()
        Assert.StartsWith("Test Error", TestDestination("NoSuchArmory"))
        Assert.Equal("Connection Failed", Find(Of Label)("lblDestinTestResult").Text)
        Assert.False(Find(Of Button)("btnInsertData").Enabled)
    End Sub

    <Fact>
    Public Sub GetDataSelectsEveryRowOfEachTable()
        TestSource("NORVOVIKArmory")
        For Each table In Tables
            ' Nothing means no message box was opened; the label must then show the row count read
            ' straight from the source server.
            Assert.Null(GetData(table))
            Assert.Equal("Rows Selected " & ReadTable(sourceServer, table).Rows.Count, Find(Of Label)("lblRowsSelected").Text)
        Next
    End Sub

    <Fact>
    Public Sub GetDataWithNoTableChosenShowsTestError()
        TestSource("NORVOVIKArmory")
        ' cboSourceTable has no SelectedItem yet.
        Assert.StartsWith("Test Error", Click("btnGetData"))
    End Sub

    <Fact>
    Public Sub InsertDataCopiesEveryRowWithItsValues()
        TestSource("NORVOVIKArmory")
        TestDestination()
        For Each table In Tables
            GetData(table)
            ' The insert uses the rows that the preceding GetData fetched for the same table.
            Assert.Null(Click("btnInsertData"))
            Dim source = ReadTable(sourceServer, table)
            Assert.Equal("Rows Inserted " & source.Rows.Count, Find(Of Label)("lblRowsAffected").Text)
            AssertSameValues(source, ReadTable(destServer, table))
        Next
    End Sub

    <Fact>
    Public Sub InsertDataBeforeGetDataShowsTestError()
        TestSource("NORVOVIKArmory")
        TestDestination()
        Find(Of ComboBox)("cboSourceTable").SelectedItem = "Locations"
        Assert.StartsWith("Test Error", Click("btnInsertData"))
        ' A failed insert must not have written any row to the destination.
        Assert.Equal(0, ReadTable(destServer, "Locations").Rows.Count)
    End Sub

    <Fact>
    Public Sub SecondInsertNeedsANewGetData()
        TestSource("NORVOVIKArmory")
        TestDestination()
        GetData("Employees")
        Click("btnInsertData")
        Dim count = ReadTable(sourceServer, "Employees").Rows.Count

        ' The rows of the first GetData cannot be inserted a second time, and the destination
        ' keeps just one copy.
        Assert.StartsWith("Test Error", Click("btnInsertData"))
        Assert.Equal(count, ReadTable(destServer, "Employees").Rows.Count)

        GetData("Employees")
        Assert.Null(Click("btnInsertData"))
        ' The copy appends rather than replaces, so after a fresh GetData the destination holds
        ' two copies: for 3 source rows, 6.
        Assert.Equal(2 * count, ReadTable(destServer, "Employees").Rows.Count)
    End Sub

    ' Every column but the _ID key, which the destination numbers itself.
    Private Shared Sub AssertSameValues(expected As DataTable, actual As DataTable)
        Assert.Equal(expected.Rows.Count, actual.Rows.Count)
        ' Rows are compared by position, so this relies on both servers returning them in the same
        ' order.
        For i = 0 To expected.Rows.Count - 1
            For Each column As DataColumn In expected.Columns
                If column.ColumnName <> "_ID" Then
                    Assert.Equal(expected.Rows(i)(column.ColumnName), actual.Rows(i)(column.ColumnName))
                End If
            Next
        Next
    End Sub

    Private Function TestSource(database As String, Optional password As String = "secret") As String
        Find(Of TextBox)("txtSourceServer").Text = sourceServer
        Find(Of TextBox)("txtSourceDB").Text = database
        Find(Of TextBox)("txtSourcePW").Text = password
        Return Click("btnTestSourceConn")
    End Function

    Private Function TestDestination(Optional database As String = "NORVOVIKArmory", Optional password As String = "secret") As String
        Find(Of TextBox)("txtDestServer").Text = destServer
        Find(Of TextBox)("txtDestDB").Text = database
        Find(Of TextBox)("txtDestPW").Text = password
        Return Click("btnTestDestConn")
    End Function

    Private Function GetData(table As String) As String
        Find(Of ComboBox)("cboSourceTable").SelectedItem = table
        ' Clearing the label keeps a count left from the previous table from passing the next
        ' assert.
        Find(Of Label)("lblRowsSelected").Text = ""
        Return Click("btnGetData")
    End Function

    Private Function Find(Of T As Control)(name As String) As T
        ' True also searches nested containers such as the group boxes; a name that does not exist
        ' throws an IndexOutOfRangeException.
        Return CType(form.Controls.Find(name, True)(0), T)
    End Function

    ' Clicks a button; returns the text of the message box that the click opened, once closed, or
    ' Nothing. Mono's message box keeps its text in the field msgbox_text.
    Private Function Click(button As String) As String
        Dim shown As String = Nothing
        ' PerformClick returns only after the handler finishes, and a message box blocks the
        ' handler in its own message loop, where this timer still ticks on the UI thread and can
        ' close the box; if several boxes open, shown keeps the text of the last one.
        Dim closer As New Timer() With {.Interval = 100}
        AddHandler closer.Tick,
            Sub()
                For Each box In Application.OpenForms.Cast(Of Form)().Where(Function(f) f.GetType().Name = "MessageBoxForm").ToList()
                    shown = CStr(box.GetType().GetField("msgbox_text", BindingFlags.Instance Or BindingFlags.NonPublic).GetValue(box))
                    box.Close()
                Next
            End Sub
        closer.Start()
        Find(Of Button)(button).PerformClick()
        closer.Dispose()
        Return shown
    End Function

    ' Starts a stand-in on a free loopback port with a new database file; returns its Server Name.
    Private Function StartServer(name As String, ParamArray scripts As String()) As String
        ' Binding port 0 makes the system pick a free port, which is freed again for the server to
        ' take.
        Dim probe As New TcpListener(IPAddress.Loopback, 0)
        probe.Start()
        Dim port = CType(probe.LocalEndpoint, IPEndPoint).Port
        probe.Stop()
        ' The file is named NORVOVIKArmory.db so the served database is NORVOVIKArmory; separate
        ' subfolders give source and destination their own files, which do not exist yet, so the
        ' scripts are run into them.
        Dim database = Path.Combine(folder, name, "NORVOVIKArmory.db")
        Directory.CreateDirectory(Path.GetDirectoryName(database))
        Dim arguments = {Here("SqlServerStub.exe"), port.ToString(), database}.Concat(scripts.Select(AddressOf Here))
        ' Each argument is quoted so that paths containing spaces stay whole.
        Dim server = Process.Start(New ProcessStartInfo("mono", String.Join(" ", arguments.Select(Function(a) """" & a & """"))) With {
            .UseShellExecute = False, .RedirectStandardOutput = True})
        servers.Add(server)
        ' The server prints its line only after listener.Start, so connections made after this are
        ' not refused.
        server.StandardOutput.ReadLine()
        ' The SQL Server form host,port, as typed into the Server Name boxes.
        Return "localhost," & port
    End Function

    Private Shared Function Here(file As String) As String
        ' The stub executable and the SQL scripts are expected next to the test assembly.
        Return Path.Combine(AppDomain.CurrentDomain.BaseDirectory, file)
    End Function

    Private Shared Function ReadTable(server As String, table As String) As DataTable
        Dim rows As New DataTable()
        Using adapter As New SqlDataAdapter("Select * from " & table, "Data Source=" & server & ";Initial Catalog=NORVOVIKArmory;User ID=dbuser;Password=secret")
            adapter.Fill(rows)
        End Using
        Return rows
    End Function
End Class
