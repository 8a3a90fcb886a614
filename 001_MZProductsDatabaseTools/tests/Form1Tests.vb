Imports System.IO
Imports Xunit

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Started by the Close test as a process of its own: it opens Form1 and clicks Close, which must end
''' the process with code 0 before Main can return 1.
''' </summary>
Public Module CloseRun
    ''' <summary>
    ''' The working directory is set so that Form1_Load finds Apps.txt by its relative name.
    ''' </summary>
    Public Function Main() As Integer
        Environment.CurrentDirectory = AppDomain.CurrentDomain.BaseDirectory
        Dim form As New Form1
        form.Show()
        form.btnCloseMe.PerformClick()
        ' This is reached only if the click did not end the process, and the Close test then sees
        ' exit code 1.
        Return 1
    End Function
End Module

Public Class Form1Tests
    Implements IDisposable

    ''' <summary>
    ''' These are list indexes into ComboBox1 and ComboBox2. Index 1 must be the network product
    ''' whose database is MZ_CHEQUEPRINT_DB, and index 2 the one whose database is MZ_MPOS_DB, as
    ''' NetworkProducts_FillTheirDatabaseNames asserts.
    ''' </summary>
    Private Const LocalProduct As Integer = 0
    Private Const NetworkProduct As Integer = 1
    Private Const Backup As Integer = 0
    Private Const Restore As Integer = 1

    ''' <summary>
    ''' A fresh folder per test instance. Dispose deletes it with everything in it.
    ''' </summary>
    Private ReadOnly folder As String = Path.Combine(Path.GetTempPath(), Guid.NewGuid().ToString("N"))
    Private ReadOnly form As New Form1
    Private server As Process

    ''' <summary>
    ''' Load runs at Show, after the working directory is set, so Apps.txt is read from the test
    ''' output folder.
    ''' </summary>
    Public Sub New()
        Environment.CurrentDirectory = AppDomain.CurrentDomain.BaseDirectory
        Directory.CreateDirectory(folder)
        form.Show()
    End Sub

    ''' <summary>
    ''' Pooled connections to the killed server are cleared so that a later test does not reuse
    ''' them.
    ''' </summary>
    Public Sub Dispose() Implements IDisposable.Dispose
        form.Dispose()
        If server IsNot Nothing Then
            server.Kill()
            server.WaitForExit()
            SqlClient.SqlConnection.ClearAllPools()
        End If
        Directory.Delete(folder, True)
    End Sub

    ''' <summary>
    ''' Setting the product first also re-runs the operation handler. So the tab follows even when
    ''' the operation index is unchanged and its own event does not fire.
    ''' </summary>
    Private Sub Choose(ByVal product As Integer, ByVal operation As Integer)
        form.ComboBox1.SelectedIndex = product
        form.ComboBox2.SelectedIndex = operation
    End Sub

    ''' <summary>A product folder holding the executable and, one folder down, its Data.db.</summary>
    Private Function MakeProduct(ByVal withExe As Boolean, ByVal withData As Boolean) As String
        ' Data.db sits one folder below the executable, so it is found only through the recursive
        ' search.
        Dim product = Path.Combine(folder, "product")
        Directory.CreateDirectory(Path.Combine(product, "data"))
        If withExe Then File.WriteAllBytes(Path.Combine(product, "ChequePrintPro.exe"), {1})
        If withData Then File.WriteAllBytes(Path.Combine(product, "data", "Data.db"), Bytes(200000, 1))
        Return product
    End Function

    ''' <summary>
    ''' The same count and seed always give the same bytes, so a test can rebuild the expected
    ''' content. For example, Bytes(150000, 2) is compared with the restored Data.db.
    ''' </summary>
    Private Shared Function Bytes(ByVal count As Integer, ByVal seed As Integer) As Byte()
        Dim data(count - 1) As Byte
        Dim random As New Random(seed)
        random.NextBytes(data)
        Return data
    End Function

    ''' <summary>
    ''' Starts the SQL Server stand-in, as localhost\MZSERVER, on a data folder holding the network
    ''' products' two databases, and returns that folder.
    ''' </summary>
    Private Function StartServer() As String
        Dim data = Path.Combine(folder, "server")
        Directory.CreateDirectory(data)
        ' The two names match the database names that the network products put into the form.
        File.WriteAllBytes(Path.Combine(data, "MZ_CHEQUEPRINT_DB.mdf"), Bytes(120000, 3))
        File.WriteAllBytes(Path.Combine(data, "MZ_MPOS_DB.mdf"), Bytes(90000, 4))
        Dim program = Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "SqlServer.exe")
        server = Diagnostics.Process.Start(New ProcessStartInfo("mono", """" & program & """ """ & data & """ 0") With {.UseShellExecute = False, .RedirectStandardOutput = True})
        ' The first output line is awaited before any connection is tried.
        server.StandardOutput.ReadLine()
        ' The text is set directly because localhost\MZSERVER is not one of the list items.
        form.cbServerNames.Text = "localhost\MZSERVER"
        form.cbServerNames1.Text = "localhost\MZSERVER"
        Return data
    End Function

    ''' <summary>
    ''' Dialogs opened during the click are answered by the timer. Answering stops once the click
    ''' returns.
    ''' </summary>
    Private Function Click(ByVal button As Control, Optional ByVal path As String = Nothing) As List(Of String)
        Using answers As New DialogAnswers(form, path)
            CType(button, IButtonControl).PerformClick()
            Return answers.Shown
        End Using
    End Function

    <Fact>
    Public Sub Start_FillsTheListsFromAppsTxtAndThisMachine()
        ' This equals the form's list only while the lines carry no surrounding spaces, because
        ' the form trims each line and this read does not.
        Dim apps = File.ReadAllLines("Apps.txt").Where(Function(l) l.Trim() <> "").ToArray()
        Assert.Equal(apps, form.ComboBox1.Items.Cast(Of String)())
        Assert.Equal({"Backup", "Restore"}, form.ComboBox2.Items.Cast(Of String)())
        Dim servers = {My.Computer.Name & "\-Enter Your Custom SQL Instance-", My.Computer.Name & "\MZSERVER"}
        Assert.Equal(servers, form.cbServerNames.Items.Cast(Of String)())
        Assert.Equal(servers, form.cbServerNames1.Items.Cast(Of String)())
    End Sub

    <Theory>
    <InlineData(LocalProduct, Backup, 1)>
    <InlineData(LocalProduct, Restore, 2)>
    <InlineData(NetworkProduct, Backup, 3)>
    <InlineData(NetworkProduct, Restore, 4)>
    Public Sub ChoosingProductAndOperation_ShowsItsTab(ByVal product As Integer, ByVal operation As Integer, ByVal tab As Integer)
        Choose(product, operation)
        Assert.Equal(tab, form.TabControl1.SelectedIndex)
        Assert.False(form.LabelControl1.Visible)
        Dim name = CStr(form.ComboBox1.Items(product))
        Assert.All({form.txtProduct1.Text, form.txtProduct2.Text, form.txtProduct3.Text, form.txtProduct4.Text}, Sub(t) Assert.Equal(name, t))
    End Sub

    <Fact>
    Public Sub NetworkProducts_FillTheirDatabaseNames()
        Choose(NetworkProduct, Backup)
        Assert.Equal("MZ_CHEQUEPRINT_DB", form.txtDataBaseName.Text)
        ' Index 2 is the second network product.
        Choose(2, Backup)
        Assert.Equal("MZ_MPOS_DB", form.txtDataBaseName.Text)
        Assert.Equal("MZ_MPOS_DB", form.TextBoxControl3.Text)
        ' A local product sets no name, so MZ_MPOS_DB from the previous choice stays.
        Choose(LocalProduct, Backup)
        Assert.Equal("MZ_MPOS_DB", form.txtDataBaseName.Text)
    End Sub

    <Fact>
    Public Sub LocalBackup_CopiesDataDbToTheTarget()
        Choose(LocalProduct, Backup)
        ' 200000 bytes takes four reads of the 65536-byte buffer: three full and one of 3392.
        ' After the first chunk the bar shows 65536 * 100 \ 200000 = 32.
        form.txtFrom.Text = MakeProduct(True, True)
        form.txtTo.Text = Path.Combine(folder, "backup.mbak")
        ' A successful copy shows no message.
        Assert.Empty(Click(form.btnBackUpLocal))
        Assert.Equal(File.ReadAllBytes(Path.Combine(form.txtFrom.Text, "data", "Data.db")), File.ReadAllBytes(form.txtTo.Text))
        Assert.Equal(100, form.ProgressBar1.Value)
    End Sub

    <Theory>
    <InlineData(False, True, "TelvaLin Cheque Print was not found at the selected path.")>
    <InlineData(True, False, "Database file was not found.")>
    Public Sub LocalBackup_ReportsWhatIsMissing(ByVal withExe As Boolean, ByVal withData As Boolean, ByVal message As String)
        Choose(LocalProduct, Backup)
        form.txtFrom.Text = MakeProduct(withExe, withData)
        form.txtTo.Text = Path.Combine(folder, "backup.mbak")
        Assert.Equal({message}, Click(form.btnBackUpLocal))
        ' Neither failure creates the target file.
        Assert.False(File.Exists(form.txtTo.Text))
    End Sub

    <Fact>
    Public Sub LocalBackupAndRestore_WithNoProductChosen_AskForOne()
        Const message = "First you have to select the product from the list and then try again."
        Choose(LocalProduct, Backup)
        form.txtFrom.Text = MakeProduct(True, True)
        form.txtTo.Text = Path.Combine(folder, "backup.mbak")
        ' Clearing the product after the tab is shown makes the handler take its Case Else branch.
        form.ComboBox1.SelectedIndex = -1
        Assert.Equal({message}, Click(form.btnBackUpLocal))
        Choose(LocalProduct, Restore)
        form.txtpPath.Text = form.txtFrom.Text
        form.txtbPath.Text = form.txtTo.Text
        form.ComboBox1.SelectedIndex = -1
        Assert.Equal({message}, Click(form.CButton1))
    End Sub

    <Fact>
    Public Sub LocalRestore_CopiesTheBackupOverDataDb()
        Choose(LocalProduct, Restore)
        form.txtpPath.Text = MakeProduct(True, True)
        form.txtbPath.Text = Path.Combine(folder, "backup.mbak")
        File.WriteAllBytes(form.txtbPath.Text, Bytes(150000, 2))
        Assert.Empty(Click(form.CButton1))
        Assert.Equal(Bytes(150000, 2), File.ReadAllBytes(Path.Combine(form.txtpPath.Text, "data", "Data.db")))
        Assert.Equal(100, form.ProgressBar2.Value)
    End Sub

    <Theory>
    <InlineData(False, True, "GARTALIN Cheque Print Basic was not found at the selected path.")>
    <InlineData(True, False, "Database file was not found.")>
    Public Sub LocalRestore_ReportsWhatIsMissing(ByVal withExe As Boolean, ByVal withData As Boolean, ByVal message As String)
        Choose(LocalProduct, Restore)
        form.txtpPath.Text = MakeProduct(withExe, withData)
        form.txtbPath.Text = Path.Combine(folder, "backup.mbak")
        File.WriteAllBytes(form.txtbPath.Text, {7})
        Assert.Equal({message}, Click(form.CButton1))
    End Sub

    <Fact>
    Public Sub LocalRestore_WhenTheCopyFails_AsksToCloseTheProduct()
        Choose(LocalProduct, Restore)
        form.txtpPath.Text = MakeProduct(True, True)
        form.txtbPath.Text = Path.Combine(folder, "missing.mbak")
        ' The missing backup makes the copy throw. The close-the-product message is shown,
        ' Continue For moves past the only Data.db, and the "not found" message follows.
        Assert.Equal({"To restore the data first, close the TelvaLin Cheque Print and then try again.", "Database file was not found."}, Click(form.CButton1))
    End Sub

    <Fact>
    Public Sub LocalBackupAndRestore_WhenTheCopyFails_ShowTheError()
        Choose(LocalProduct, Backup)
        form.txtFrom.Text = MakeProduct(True, True)
        ' The target folder does not exist, so creating the file throws, and the message names the
        ' path.
        form.txtTo.Text = Path.Combine(folder, "missing", "backup.mbak")
        Dim shown = Click(form.btnBackUpLocal)
        Assert.Single(shown)
        Assert.Contains("backup.mbak", shown(0))
        ' The third product's restore looks for its own executable.
        Choose(2, Restore)
        ' Product 2 is a network product, so Choose selects tab 4. The local restore tab is
        ' selected by hand before clicking.
        form.TabControl1.SelectedIndex = 2
        ' Case 2 looks only for this executable name.
        File.WriteAllBytes(Path.Combine(form.txtFrom.Text, "GARTALIN Cheque Print Ultimate.exe"), {1})
        form.txtpPath.Text = form.txtFrom.Text
        form.txtbPath.Text = Path.Combine(folder, "missing.mbak")
        shown = Click(form.CButton1)
        ' The copy error comes first, then the "not found" message after the inner loop.
        Assert.Equal(2, shown.Count)
        Assert.Contains("missing.mbak", shown(0))
        Assert.Equal("Database file was not found.", shown(1))
    End Sub

    <Fact>
    Public Sub BrowseButtons_PutTheChoiceInTheirFields()
        Dim chosen = Path.Combine(folder, "chosen.mbak")
        File.WriteAllBytes(chosen, {1})
        Choose(LocalProduct, Backup)
        form.txtFrom.Text = folder
        ' No path is given, so the folder dialog is confirmed with its starting folder. That
        ' folder is the current text, which therefore stays the same.
        Click(form.txtFrom.Controls(0))
        Assert.Equal(folder, form.txtFrom.Text)
        Click(form.txtTo.Controls(0), Path.Combine(folder, "new.mbak"))
        Assert.Equal(Path.Combine(folder, "new.mbak"), form.txtTo.Text)
        Choose(LocalProduct, Restore)
        form.txtpPath.Text = folder
        Click(form.txtpPath.Controls(0))
        Assert.Equal(folder, form.txtpPath.Text)
        Click(form.txtbPath.Controls(0), chosen)
        Assert.Equal(chosen, form.txtbPath.Text)
        Choose(NetworkProduct, Backup)
        Click(form.txtbackTo.EventButton, Path.Combine(folder, "new.bak"))
        Assert.Equal(Path.Combine(folder, "new.bak"), form.txtbackTo.Text)
        Choose(NetworkProduct, Restore)
        Click(form.TextBoxControl2.EventButton, chosen)
        Assert.Equal(chosen, form.TextBoxControl2.Text)
    End Sub

    <Fact>
    Public Sub ServerRefresh_LeavesThisMachinesInstance()
        Choose(NetworkProduct, Backup)
        form.cbServerNames.Text = "other"
        ' The refresh clears the list and adds only this machine's MZSERVER entry. The text typed
        ' before is cleared too.
        Click(form.CButton2)
        Assert.Equal({My.Computer.Name & "\MZSERVER"}, form.cbServerNames.Items.Cast(Of String)())
        Assert.Equal("", form.cbServerNames.Text)
    End Sub

    <Fact>
    Public Sub NetworkBackupAndRestore_WithNoServer_ShowTheError()
        Choose(NetworkProduct, Backup)
        form.txtbackTo.Text = Path.Combine(folder, "db.bak")
        ' Index 1 is this machine's MZSERVER entry. No server is started, so opening the
        ' connection fails and its message is shown.
        form.cbServerNames.SelectedIndex = 1
        Dim shown = Click(form.CButton4)
        Assert.Single(shown)
        Assert.NotEqual("DataBase successfully backed up.", shown(0))
        Choose(NetworkProduct, Restore)
        form.cbServerNames1.SelectedIndex = 1
        Dim bakFile = Path.Combine(folder, "db.bak")
        File.WriteAllBytes(bakFile, {1})
        ' The restore opens a file dialog first, so its title is entry 0 and the error is entry 1.
        shown = Click(form.CButton5, bakFile)
        Assert.Equal(2, shown.Count)
        Assert.NotEqual("DataBase restores successfully.", shown(1))
    End Sub

    <Fact>
    Public Sub NetworkBackup_CopiesTheDatabaseToTheChosenFile()
        Dim data = StartServer()
        Choose(NetworkProduct, Backup)
        Dim bakFile = Path.Combine(folder, "db.bak")
        ' The backup path is set through the save dialog rather than by typing it.
        Click(form.txtbackTo.EventButton, bakFile)
        Assert.Equal({"DataBase successfully backed up."}, Click(form.CButton4))
        Assert.Equal(File.ReadAllBytes(Path.Combine(data, "MZ_CHEQUEPRINT_DB.mdf")), File.ReadAllBytes(bakFile))
    End Sub

    <Fact>
    Public Sub NetworkRestore_CopiesTheBackupOverTheDatabaseAndLeavesItOnline()
        Dim data = StartServer()
        Choose(2, Restore)
        Dim bakFile = Path.Combine(folder, "db.bak")
        File.WriteAllBytes(bakFile, Bytes(70000, 5))
        ' The file picked in the restore dialog is restored, not another one in the text box.
        form.TextBoxControl2.Text = Path.Combine(folder, "other.bak")
        File.WriteAllBytes(form.TextBoxControl2.Text, Bytes(60000, 6))
        ' Last is used because the dialog title is recorded before the success message.
        Assert.Equal("DataBase restores successfully.", Click(form.CButton5, bakFile).Last())
        Assert.Equal(Bytes(70000, 5), File.ReadAllBytes(Path.Combine(data, "MZ_MPOS_DB.mdf")))
        ' The server backs up only a database that is online.
        Choose(2, Backup)
        form.txtbackTo.Text = Path.Combine(folder, "again.bak")
        ' This backup succeeds only because the Finally block brought the database online again.
        Assert.Equal({"DataBase successfully backed up."}, Click(form.CButton4))
    End Sub

    <Fact>
    Public Sub NetworkRestore_OfAMalformedBackup_ShowsTheErrorAndBringsTheDatabaseOnlineAgain()
        Dim data = StartServer()
        Choose(2, Restore)
        Dim database = File.ReadAllBytes(Path.Combine(data, "MZ_MPOS_DB.mdf"))
        Dim bakFile = Path.Combine(folder, "empty.bak")
        ' An empty file is the malformed backup.
        File.WriteAllBytes(bakFile, {})
        Dim shown = Click(form.CButton5, bakFile)
        Assert.Equal(2, shown.Count)
        Assert.Contains("incorrectly formed", shown(1))
        ' The failed restore leaves the database file unchanged.
        Assert.Equal(database, File.ReadAllBytes(Path.Combine(data, "MZ_MPOS_DB.mdf")))
        Choose(2, Backup)
        form.txtbackTo.Text = Path.Combine(folder, "again.bak")
        Assert.Equal({"DataBase successfully backed up."}, Click(form.CButton4))
    End Sub

    <Fact>
    Public Sub NetworkBackupAndRestore_OfADatabaseTheServerLacks_ShowItsMessage()
        Dim data = StartServer()
        Choose(NetworkProduct, Backup)
        form.txtDataBaseName.Text = "MZ_MISSING_DB"
        form.txtbackTo.Text = Path.Combine(folder, "db.bak")
        Dim shown = Click(form.CButton4)
        Assert.Single(shown)
        Assert.Contains("MZ_MISSING_DB", shown(0))
        ' The failed backup creates no file.
        Assert.False(File.Exists(form.txtbackTo.Text))
        Choose(NetworkProduct, Restore)
        form.TextBoxControl3.Text = "MZ_MISSING_DB"
        form.TextBoxControl2.Text = Path.Combine(folder, "db.bak")
        File.WriteAllBytes(form.TextBoxControl2.Text, {1})
        shown = Click(form.CButton5, form.TextBoxControl2.Text)
        Assert.Equal(2, shown.Count)
        Assert.Contains("MZ_MISSING_DB", shown(1))
        ' The restore of an unknown name adds no file to the server folder.
        Assert.Equal(2, Directory.GetFiles(data).Length)
    End Sub

    <Fact>
    Public Sub Close_EndsTheProgram()
        ' The test assembly is started as a program of its own, with CloseRun.Main as its entry
        ' point.
        Dim program = Path.Combine(AppDomain.CurrentDomain.BaseDirectory, Path.GetFileName(GetType(CloseRun).Assembly.Location))
        Dim run As New ProcessStartInfo("mono", """" & program & """") With {.UseShellExecute = False}
        Using process = Diagnostics.Process.Start(run)
            ' Exit code 0 can only come from End. If the click let Main return, the code would be
            ' 1.
            Assert.True(process.WaitForExit(60000))
            Assert.Equal(0, process.ExitCode)
        End Using
    End Sub

End Class
