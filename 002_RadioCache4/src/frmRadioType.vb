''' <summary>
''' Radio > Edit Radio Types: lists the radio types, adds one and changes the description of the
''' one chosen in the list.
''' </summary>
Public Class frmRadioType

    Private Sub frmRadioType_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        LoadRadioTypes()

    End Sub

    Private Sub LoadRadioTypes()

        dgRadioType.DataSource = ReadParms("SELECT radioTypeId AS Id, radioTypeDesc AS Description FROM RadioType ORDER BY radioTypeId")

    End Sub

    Private Sub dgRadioType_SelectionChanged(sender As Object, e As EventArgs) Handles dgRadioType.SelectionChanged

        ' Show the chosen type's description to change it
        If dgRadioType.CurrentRow IsNot Nothing Then
            txtRadioTypeDesc.Text = dgRadioType.CurrentRow.Cells(1).Value
        End If

    End Sub

    Private Sub btnAdd_Click(sender As Object, e As EventArgs) Handles btnAdd.Click

        If Not DescriptionEntered() Then Exit Sub
        SaveType(ExecuteParms("INSERT INTO RadioType (radioTypeDesc) VALUES (@p0)", txtRadioTypeDesc.Text.Trim))

    End Sub

    Private Sub btnUpdate_Click(sender As Object, e As EventArgs) Handles btnUpdate.Click

        If Not DescriptionEntered() Then Exit Sub
        If dgRadioType.CurrentRow Is Nothing Then
            MessageBox.Show("Select the Radio Type to change", gMsgText)
            Exit Sub
        End If
        SaveType(ExecuteParms("UPDATE RadioType SET radioTypeDesc = @p0 WHERE radioTypeId = @p1", txtRadioTypeDesc.Text.Trim, dgRadioType.CurrentRow.Cells(0).Value))

    End Sub

    Private Function DescriptionEntered() As Boolean

        If txtRadioTypeDesc.Text.Trim.Length = 0 Then
            MessageBox.Show("Radio Type description is missing", gMsgText)
            Return False
        End If
        Return True

    End Function

    Private Sub SaveType(aError As String)

        ' Show the error, or the list as it now is
        If aError <> "True" Then
            MessageBox.Show(aError, gMsgText)
            Exit Sub
        End If
        LoadRadioTypes()

    End Sub

    Private Sub btnClose_Click(sender As Object, e As EventArgs) Handles btnClose.Click

        Me.Close()

    End Sub

End Class
