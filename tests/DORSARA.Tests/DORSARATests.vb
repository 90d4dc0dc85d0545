Imports System.Data.SQLite

''' <summary>DORSARA's public calls, as any caller makes them.</summary>
Public Class DORSARATests

    ''' <summary>
    ''' xUnit makes a new instance of the class for each test, so every test gets its own Functions
    ''' object and its own random temporary folder.
    ''' </summary>
    Private ReadOnly oFun As New DORSARA.Functions
    Private ReadOnly wDir As String = IO.Directory.CreateDirectory(IO.Path.Combine(IO.Path.GetTempPath(), IO.Path.GetRandomFileName())).FullName

    <Fact>
    Public Sub WriteFileCreatesThenAppendsAndReadFileGivesTheLinesBack()
        ' This ReadFile runs before anything is written, which is how it checks that a missing
        ' file gives Nothing; a successful WriteFile also returns Nothing.
        Assert.Null(oFun.ReadFile(wDir, "log.txt"))
        Assert.Null(oFun.WriteFile(wDir, "log.txt", {"one"}))
        oFun.WriteFile(wDir, "log.txt", {"two", "three"})
        ' The second write adds its lines after "one" instead of replacing the file, so the file
        ' holds three lines.
        Assert.Equal({"one", "two", "three"}, oFun.ReadFile(wDir, "log.txt"))
    End Sub

    <Fact>
    Public Sub TheDatabaseHelpersInsertUpdateDeleteAndRead()
        ' The folder is new for each test, so this t.db is empty even though the transaction test
        ' uses the same file name.
        Dim wConn As SQLiteConnection = oFun.OpenConnection(IO.Path.Combine(wDir, "t.db"))
        Assert.Equal("True", oFun.InsertDB(wConn, "CREATE TABLE T (n INTEGER, s TEXT)"))
        Assert.Equal("True", oFun.InsertDB(wConn, "INSERT INTO T VALUES (1, 'a'), (2, 'b')"))
        Assert.Equal("True", oFun.UpdateDB(wConn, "UPDATE T SET s = 'B' WHERE n = 2"))
        Assert.Equal("True", oFun.DeleteDB(wConn, "DELETE FROM T WHERE n = 1"))
        Dim wDT As DataTable = oFun.ReadDB(wConn, "SELECT n, s FROM T")
        Assert.Equal("2 B", wDT.Rows.Cast(Of DataRow).Select(Function(r) r("n") & " " & r("s")).Single())
        ' On failure InsertDB returns the SQLite error text instead of "True", so the check
        ' matches only the part that names the table.
        Assert.Contains("no such table: U", oFun.InsertDB(wConn, "INSERT INTO U VALUES (1)"))
        Assert.True(oFun.CloseDB(wConn))
        Assert.Equal(ConnectionState.Closed, wConn.State)
    End Sub

    <Fact>
    Public Sub TransactionDBCommitsAllOrRollsAllBackWithTheErrorText()
        Dim wConn As SQLiteConnection = oFun.OpenConnection(IO.Path.Combine(wDir, "t.db"))
        oFun.InsertDB(wConn, "CREATE TABLE T (n INTEGER)")
        Assert.Equal("True", oFun.TransactionDB(wConn, {"INSERT INTO T VALUES (1)", "INSERT INTO T VALUES (2)"}))
        ' The first insert, 3, succeeds, but the second fails, and the whole batch is rolled back.
        Dim wError As String = oFun.TransactionDB(wConn, {"INSERT INTO T VALUES (3)", "INSERT INTO U VALUES (4)"})
        Assert.Contains("no such table: U", wError)
        ' Only 1 and 2 from the first batch remain, so there are 2 rows, not 3.
        Assert.Equal(2, oFun.ReadDB(wConn, "SELECT n FROM T").Rows.Count)
        oFun.CloseDB(wConn)
    End Sub

    <Fact>
    Public Sub GetDLLversion2TakesTheVersionOutOfAnAssemblyName()
        Assert.Equal("1.2.3.4", oFun.GetDLLversion2("X, Version=1.2.3.4, Culture=neutral"))
        Assert.Equal(oFun.GetDLLversion(), oFun.GetDLLversion2(GetType(DORSARA.Functions).Assembly.FullName))
    End Sub

    <Fact>
    Public Sub BuildDBPathJoinsTheProgramPathUnlessRunFromVS2017()
        ' When the program path has no \VS_2017\, the result is the program path joined to the
        ' name ("C:\RC\" with "R.db") and the stored path is ignored. When the program path has
        ' \VS_2017\, the stored path is kept.
        Assert.Equal("C:\RC\R.db", oFun.Build_DB_Path("C:\Data\R.db", "C:\RC\", "R.db"))
        Assert.Equal("C:\Data\R.db", oFun.Build_DB_Path("C:\Data\R.db", "C:\VS_2017\RC\bin\", "R.db"))
    End Sub

    <Fact>
    Public Sub SendGmailSendsThroughTheSmtpStandIn()
        ' A random subject lets the assert find this run's message in a log that may already hold
        ' earlier messages.
        Dim wSubject As String = "Test " & IO.Path.GetRandomFileName()
        Assert.Contains("Email sent to: cache@example.com", oFun.SendGmail("cache@example.com", "unit@example.com", "pw", "localhost", wSubject, "Body"))
        Assert.Contains("Subject: " & wSubject, IO.File.ReadAllText(IO.Path.Combine(IO.Path.GetTempPath(), "smtp-stand-in", "messages.log")))
    End Sub

    ''' <summary>
    ''' The expected text ends with a newline right after the colon, where the error detail follows.
    ''' </summary>
    <Fact>
    Public Sub SendGmailGivesTheErrorTextWhenNoServerAnswers()
        ' The stand-in listens on 127.0.0.1 only, so nothing answers on the IPv6 loopback.
        Assert.Contains("Error sending Email: " & Environment.NewLine, oFun.SendGmail("cache@example.com", "unit@example.com", "pw", "::1", "S", "B"))
    End Sub

End Class
