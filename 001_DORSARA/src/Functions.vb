' Shared helpers for plain text files, SMTP mail, SQLite access and path or version strings, with
' no state kept between calls. Database work follows one order: OpenConnection returns an open
' connection, the caller passes it into ReadDB, InsertDB, DeleteDB, UpdateDB or TransactionDB,
' then hands it to CloseDB. Most helpers report failure through their return value instead of
' throwing: the write helpers return "True" or the error text, and ReadFile returns Nothing.
' OpenConnection and ReadDB let exceptions reach the caller.
Imports System.Data.SQLite
Imports System.Net.Mail

Public Class Functions
    ''' <summary>
    ''' Returns one array element per line, or Nothing when the file is missing or a read fails. An
    ''' empty file also gives Nothing, because the array is only created once the first line is
    ''' read.
    ''' </summary>
    Public Function ReadFile(ByVal aPath As String, ByVal aFileName As String) As Array
        Dim file As System.IO.FileStream
        Dim lFile As String
        Dim reader As System.IO.StreamReader
        Dim lLine As String
        Dim lData() As String = Nothing

        Dim li As Integer = 0

        Try
            lFile = "\" & aFileName
            If System.IO.File.Exists(aPath & lFile) Then
                file = New System.IO.FileStream(aPath & lFile, IO.FileMode.Open)
            Else
                Return Nothing
            End If

            reader = New System.IO.StreamReader(file)
            lLine = reader.ReadLine
            Do While (lLine IsNot Nothing)
                ' Grows the array by one slot for each line, keeping earlier lines, so a file of
                ' three lines ends as indexes 0 to 2.
                ReDim Preserve lData(li)
                lData(li) = lLine
                li += 1
                lLine = reader.ReadLine
            Loop
            reader.Close()
            reader = Nothing
            file = Nothing
        Catch ex As Exception
            If file IsNot Nothing Then file.Close()
            Return Nothing
        End Try
        Return lData
    End Function
    ''' <summary>
    ''' Adds the lines to the end of an existing file, or creates the file if it doesn't exist, so
    ''' repeated calls build up a log rather than replace it.
    ''' </summary>
    Public Function WriteFile(ByVal aPath As String, ByVal aFileName As String, ByVal aLines() As String) As String
        Dim file As System.IO.FileStream
        Dim lFile As String
        Dim writer As System.IO.StreamWriter
        Dim lIndex As Integer
        Dim lContents As String = Nothing

        Try
            lFile = "\" & aFileName
            If System.IO.File.Exists(aPath & lFile) Then
                file = New System.IO.FileStream(aPath & lFile, IO.FileMode.Append)
            Else
                file = New System.IO.FileStream(aPath & lFile, IO.FileMode.Create)
            End If

            writer = New System.IO.StreamWriter(file)
            For lIndex = 0 To aLines.Count - 1
                writer.WriteLine(aLines(lIndex))
            Next
            writer.Close()
            writer = Nothing
            file = Nothing
        Catch ex As Exception
            ' A failed write returns the error text; success returns Nothing.
            lContents = ex.Message
            ' The file is released even when its last bytes can't be written either.
            Try
                If file IsNot Nothing Then file.Close()
            Catch
            End Try
            Return lContents
        End Try
        Return Nothing
    End Function
    ''' <summary>
    ''' Connects on port 587 with SSL, signing in with the sender's address and password. Either way
    ''' it returns a status line that begins with the current time, so the caller can log it
    ''' directly.
    ''' </summary>
    Public Function SendGmail(ByVal aTo As String, ByVal aFrom As String, ByVal aPswd As String, ByVal aHost As String, ByVal aSubject As String, ByVal aBody As String) As String
        Dim SmtpServer As New SmtpClient
        Dim mail As New MailMessage
        Dim lSend_err As String = ""

        Try
            SmtpServer.UseDefaultCredentials = False
            SmtpServer.Credentials = New Net.NetworkCredential(aFrom, aPswd)
            SmtpServer.Port = 587
            SmtpServer.Host = aHost
            SmtpServer.EnableSsl = True


            mail.From = New MailAddress(aFrom)
            mail.To.Add(aTo)
            mail.Subject = aSubject
            mail.Body = aBody

            SmtpServer.Send(mail)

            lSend_err = Date.Now & "    Email sent to: " & aTo

        Catch ex As Exception
            lSend_err = Date.Now & "    Error sending Email: " & Environment.NewLine & ex.Message
        End Try
        Return lSend_err
    End Function
    ''' <summary>
    ''' Opens the SQLite version 3 file at the given path. Errors from opening reach the caller,
    ''' unlike the write helpers below.
    ''' </summary>
    Public Function OpenConnection(ByVal aPath_DBname As String) As SQLiteConnection
        Dim mDBconn As SQLiteConnection

        ' Create connection to the database
        mDBconn = New SQLiteConnection("Data Source=" & aPath_DBname & ";Version=3")
        mDBconn.Open()
        Return mDBconn
    End Function
    ''' <summary>
    ''' Copies every result row into a DataTable and closes the reader, while the connection stays
    ''' open for further calls.
    ''' </summary>
    Public Function ReadDB(ByVal aConn As SQLiteConnection, ByVal aSql As String) As DataTable
        Dim lCmd As New SQLiteCommand
        Dim lDR As SQLiteDataReader
        Dim lDT As DataTable

        lCmd.Connection = aConn
        lCmd.CommandText = aSql
        lDR = lCmd.ExecuteReader()
        lDT = New DataTable
        lDT.Load(lDR)
        lDR.Close()
        Return lDT
    End Function
    ''' <summary>
    ''' Returns the literal string "True" on success or the error message on failure, so callers
    ''' compare strings rather than booleans. DeleteDB and UpdateDB below behave the same way.
    ''' </summary>
    Public Function InsertDB(ByVal aConn As SQLiteConnection, ByVal aSql As String) As String
        Dim lCmd As SQLiteCommand

        lCmd = aConn.CreateCommand
        lCmd.Connection = aConn
        lCmd.CommandText = aSql
        Try
            lCmd.ExecuteNonQuery()
        Catch ex As Exception
            Return ex.Message
        End Try
        Return "True"
    End Function
    Public Function DeleteDB(ByVal aConn As SQLiteConnection, ByVal aSQL As String) As String
        Dim lCmd As SQLiteCommand

        lCmd = aConn.CreateCommand
        lCmd.Connection = aConn
        lCmd.CommandText = aSQL
        Try
            lCmd.ExecuteNonQuery()
        Catch ex As Exception
            Return ex.Message
        End Try
        Return "True"
    End Function
    Public Function UpdateDB(ByVal aConn As SQLiteConnection, ByVal aSql As String) As String
        Dim lCmd As SQLiteCommand

        lCmd = aConn.CreateCommand
        lCmd.Connection = aConn
        lCmd.CommandText = aSql
        Try
            lCmd.ExecuteNonQuery()
        Catch ex As Exception
            Return ex.Message
        End Try
        Return "True"
    End Function
    ''' <summary>
    ''' Runs every statement between Begin and Commit. The first failure rolls back the statements
    ''' already run and returns that error's text. An empty array commits nothing and returns
    ''' "True".
    ''' </summary>
    Public Function TransactionDB(ByVal aConn As SQLiteConnection, ByVal aSql() As String) As String
        Dim lCmd As New SQLiteCommand
        Dim lIndex As Integer
        Dim ldb_err As String

        Try
            lCmd = aConn.CreateCommand
            lCmd.Connection = aConn
            lCmd.CommandText = "Begin;"
            lCmd.ExecuteNonQuery()

            For lIndex = 0 To aSql.Length - 1
                lCmd.CommandText = aSql(lIndex)
                lCmd.ExecuteNonQuery()
            Next

            lCmd.CommandText = "Commit;"
            lCmd.ExecuteNonQuery()
        Catch ex As Exception
            ldb_err = ex.Message

            lCmd.CommandText = "Rollback;"
            lCmd.ExecuteNonQuery()

            Return ldb_err
        End Try

        Return "True"
    End Function
    Public Function GetDLLversion2(ByVal aVersionString As String) As String
        Dim lVersion As String
        Dim lStart As Integer
        Dim lEnd As Integer

        lVersion = aVersionString

        lStart = InStr(lVersion, "Version=") + 7
        lEnd = InStr(lStart, lVersion, ",") - 1
        lVersion = lVersion.Substring(lStart, lEnd - lStart)
        Return lVersion
    End Function
    Public Function GetDLLversion() As String
        Dim ver = Me.GetType().Assembly.GetName.Version
        Return ver.ToString
    End Function
    ''' <summary>
    ''' The connection is late-bound, so any object with a Close method is accepted. The method
    ''' always returns True.
    ''' </summary>
    Public Function CloseDB(ByVal aConn) As Object
        aConn.Close()
        Return True
    End Function
    Public Function Build_DB_Path(ByVal aWorkingPath As String, ByVal aProgramPath As String, ByVal aDB_Name As String) As String
        'If debugging in IDE path will be ~\bin\Debug
        Dim lIdePath As String = "\VS_2017\"

        Dim x As Integer = aProgramPath.IndexOf(lIdePath)

        ' If the program path contains the IDE folder, the working path is returned unchanged.
        ' Otherwise the database name is appended directly to the program path, so that path must
        ' already end with a separator.
        Select Case x
            Case Is <> -1
            Case Else
                aWorkingPath = aProgramPath & aDB_Name
        End Select
        Return aWorkingPath
    End Function
End Class
