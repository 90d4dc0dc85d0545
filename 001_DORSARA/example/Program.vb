Imports System.Data.SQLite

' Calls each public function of DORSARA.Functions once, on data it makes in a temp folder,
' and prints what each returns. SendGmail needs the SMTP stand-in (stubs/start-smtp.sh).
Module Program

    Sub Main()
        Dim oFun As New DORSARA.Functions
        Dim wDir As String = IO.Path.Combine(IO.Path.GetTempPath(), "dorsara-example")
        IO.Directory.CreateDirectory(wDir)
        IO.File.Delete(IO.Path.Combine(wDir, "notes.txt"))
        IO.File.Delete(IO.Path.Combine(wDir, "example.db"))

        ' Files: a missing file gives Nothing; WriteFile creates it, then appends.
        Console.WriteLine("ReadFile (missing): " & If(oFun.ReadFile(wDir, "notes.txt") Is Nothing, "Nothing", "lines"))
        Console.WriteLine("WriteFile: " & If(oFun.WriteFile(wDir, "notes.txt", {"first line"}), "Nothing"))
        oFun.WriteFile(wDir, "notes.txt", {"second line", "third line"})
        Console.WriteLine("ReadFile: " & String.Join(" | ", oFun.ReadFile(wDir, "notes.txt").Cast(Of String)))

        ' Database: one connection for all the calls.
        Dim wConn As SQLiteConnection = oFun.OpenConnection(IO.Path.Combine(wDir, "example.db"))
        Console.WriteLine("OpenConnection: " & wConn.State.ToString())
        Console.WriteLine("InsertDB: " & oFun.InsertDB(wConn, "CREATE TABLE Radio (nbr INTEGER, name TEXT); INSERT INTO Radio VALUES (1, 'King'), (2, 'Bendix')"))
        Console.WriteLine("UpdateDB: " & oFun.UpdateDB(wConn, "UPDATE Radio SET name = 'BK' WHERE nbr = 2"))
        Console.WriteLine("DeleteDB: " & oFun.DeleteDB(wConn, "DELETE FROM Radio WHERE nbr = 1"))
        Console.WriteLine("TransactionDB: " & oFun.TransactionDB(wConn, {"INSERT INTO Radio VALUES (3, 'C')", "INSERT INTO Radio VALUES (4, 'D')"}))
        Console.WriteLine("TransactionDB (one failing): " & oFun.TransactionDB(wConn, {"INSERT INTO Radio VALUES (5, 'E')", "INSERT INTO Nowhere VALUES (6)"}))
        Dim wDT As DataTable = oFun.ReadDB(wConn, "SELECT nbr, name FROM Radio ORDER BY nbr")
        Console.WriteLine("ReadDB: " & String.Join(", ", wDT.Rows.Cast(Of DataRow).Select(Function(r) r("nbr") & " " & r("name"))))
        Console.WriteLine("CloseDB: " & oFun.CloseDB(wConn) & ", " & wConn.State.ToString())

        ' Versions and the database path.
        Console.WriteLine("GetDLLversion: " & oFun.GetDLLversion())
        Dim wName As String = GetType(DORSARA.Functions).Assembly.FullName
        Console.WriteLine("GetDLLversion2(""" & wName & """): " & oFun.GetDLLversion2(wName))
        Console.WriteLine("Build_DB_Path: " & oFun.Build_DB_Path("C:\Data\", "C:\Program Files\RadioCache4\", "RadioCache4.db"))
        Console.WriteLine("Build_DB_Path (from \VS_2017\): " & oFun.Build_DB_Path("C:\Data\RadioCache4.db", "C:\VS_2017\RadioCache4\bin\Debug\", "RadioCache4.db"))

        ' E-mail through the SMTP stand-in on localhost:587.
        Console.WriteLine("SendGmail: " & oFun.SendGmail("cache@example.com", "unit@example.com", "secret", "localhost", "Radio Cache", "Radios checked out: 3"))
    End Sub

End Module
