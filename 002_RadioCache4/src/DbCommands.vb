Imports System.Data.SQLite

''' <summary>
''' New SQL of the forms runs here with its values as parameters @p0, @p1, … in the order given,
''' on the database at gDB_path.
''' </summary>
Module DbCommands

    ''' <summary>
    ''' Runs every statement of aSql in one transaction. Like DORSARA's database calls it returns
    ''' "True", or the error text after rolling all of them back.
    ''' </summary>
    Public Function ExecuteParms(aSql As String, ParamArray aValues() As Object) As String
        Dim wConn As SQLiteConnection = oFun.OpenConnection(gDB_path)
        Dim wTrans As SQLiteTransaction = wConn.BeginTransaction()
        Try
            Dim wCmd As New SQLiteCommand(aSql, wConn, wTrans)
            AddParms(wCmd, aValues)
            wCmd.ExecuteNonQuery()
            wTrans.Commit()
            Return "True"
        Catch ex As Exception
            wTrans.Rollback()
            Return ex.Message
        Finally
            oFun.CloseDB(wConn)
        End Try
    End Function

    Public Function ReadParms(aSql As String, ParamArray aValues() As Object) As DataTable
        Dim wConn As SQLiteConnection = oFun.OpenConnection(gDB_path)
        Try
            Dim wCmd As New SQLiteCommand(aSql, wConn)
            AddParms(wCmd, aValues)
            Dim wDT As New DataTable
            wDT.Load(wCmd.ExecuteReader())
            Return wDT
        Finally
            oFun.CloseDB(wConn)
        End Try
    End Function

    Private Sub AddParms(aCmd As SQLiteCommand, aValues() As Object)
        For wIndex As Integer = 0 To aValues.Length - 1
            aCmd.Parameters.AddWithValue("@p" & wIndex, aValues(wIndex))
        Next
    End Sub

End Module
