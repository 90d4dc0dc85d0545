Imports System.Data.SQLite
Imports System.IO
Imports System.Reflection

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' What the tests share: a fresh database made from the shipped schema, and the answers to the
''' message boxes that the forms show.
''' </summary>
Public Module TestSupport

    ''' <summary>The texts of the message boxes answered since the last NewDatabase.</summary>
    Public Messages As New List(Of String)
    ''' <summary>The button that the next Yes/No boxes are answered with: "Yes" or "No".</summary>
    Public Answer As String = "OK"

    ''' <summary>
    ''' Closes the forms an earlier test left open, makes RadioCache4.db from the schema in a new folder, points the program's globals at it
    ''' and adds incident 1, "Test Fire", number "CA-TST-000001".
    ''' </summary>
    Public Function NewDatabase() As String
        For Each wForm As Form In Application.OpenForms.Cast(Of Form).ToList()
            wForm.Close()
        Next
        Dim wDir As String = Path.Combine(Path.GetTempPath(), "rc4test_" & Guid.NewGuid().ToString("N"))
        Directory.CreateDirectory(Path.Combine(wDir, "Waybills"))
        RadioCache4.gPath = wDir
        RadioCache4.gDB_path = wDir & RadioCache4.gDB_name
        RadioCache4.gWaybill_Directory = wDir & "\Waybills"
        Sql(File.ReadAllText(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "RadioCache4.sql")))
        Sql("INSERT INTO Incident (incidentName, incidentNumber) VALUES ('Test Fire', 'CA-TST-000001')")
        RadioCache4.gIncidentId = 1
        RadioCache4.gIncidentName = "Test Fire"
        RadioCache4.gIncidentNumber = "CA-TST-000001"
        Messages.Clear()
        Answer = "OK"
        Return wDir
    End Function

    ''' <summary>Runs SQL on the test database.</summary>
    Public Sub Sql(aSql As String)
        Using wConn As New SQLiteConnection("Data Source=" & RadioCache4.gDB_path)
            wConn.Open()
            Using wCmd As New SQLiteCommand(aSql, wConn)
                wCmd.ExecuteNonQuery()
            End Using
        End Using
    End Sub

    ''' <summary>Reads the first column of the first row of a query on the test database.</summary>
    Public Function Scalar(aSql As String) As Object
        Using wConn As New SQLiteConnection("Data Source=" & RadioCache4.gDB_path)
            wConn.Open()
            Using wCmd As New SQLiteCommand(aSql, wConn)
                Return wCmd.ExecuteScalar()
            End Using
        End Using
    End Function

    ''' <summary>The last message box's text, or "" when none was shown.</summary>
    Public Function LastMessage() As String
        If Messages.Count = 0 Then Return ""
        Return Messages(Messages.Count - 1)
    End Function

    ''' <summary>
    ''' Answers every message box shown while aAction runs with the button named by Answer.
    ''' </summary>
    Public Sub Answering(aAction As Action)
        Dim wTimer As New Timer With {.Interval = 50}
        AddHandler wTimer.Tick, AddressOf CloseMessageBoxes
        wTimer.Start()
        Try
            aAction()
        Finally
            wTimer.Stop()
            wTimer.Dispose()
        End Try
    End Sub

    Private Sub CloseMessageBoxes(sender As Object, e As EventArgs)
        For Each wForm As Form In Application.OpenForms.Cast(Of Form).ToList()
            If wForm.GetType().Name <> "MessageBoxForm" Then Continue For
            Dim wText As FieldInfo = wForm.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance)
            Messages.Add(CStr(wText.GetValue(wForm)))
            ' A box without the Answer button (a plain OK box) is answered with its only button.
            Dim wButtons As List(Of Button) = wForm.Controls.OfType(Of Button)().ToList()
            Dim wButton As Button = wButtons.FirstOrDefault(Function(b) b.Text.Replace("&", "") = Answer)
            If wButton Is Nothing Then wButton = wButtons(0)
            wButton.PerformClick()
        Next
    End Sub

End Module
