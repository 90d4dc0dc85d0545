''' <summary>
''' Lists the equipment types (NFES number, description, weight of one piece) and adds or changes one.
''' </summary>
Public Class frmEquipType
    Dim oDT_EquipType As DataTable

    Private Sub frmEquipType_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        LoadEquipTypes()
    End Sub

    ''' <summary>
    ''' The grid is bound to oDT_EquipType. Column 0 holds equipTypeId, which btnChange reads by
    ''' index, so the column order of this SELECT matters.
    ''' </summary>
    Private Sub LoadEquipTypes()

        ' Column 0 is the id, kept hidden
        oDT_EquipType = ReadParms("SELECT equipTypeId, nfesNbr AS 'NFES #', equipTypeDesc AS Description, weight AS Weight FROM EquipType ORDER BY nfesNbr")
        dgEquipType.DataSource = oDT_EquipType
        dgEquipType.Columns(0).Visible = False

    End Sub

    Private Sub dgEquipType_SelectionChanged(sender As Object, e As EventArgs) Handles dgEquipType.SelectionChanged

        ' Show the chosen type for changing
        If dgEquipType.CurrentRow Is Nothing Then Exit Sub
        ' Cells 1 to 3 follow the SELECT order: NFES #, Description and Weight.
        txtNFES.Text = dgEquipType.CurrentRow.Cells(1).Value.ToString
        txtDesc.Text = dgEquipType.CurrentRow.Cells(2).Value.ToString
        txtWeight.Text = dgEquipType.CurrentRow.Cells(3).Value.ToString

    End Sub

    Private Sub btnAdd_Click(sender As Object, e As EventArgs) Handles btnAdd.Click
        ' The INSERT has no @p3, so the 0 only fills the fourth place of the parameter list that
        ' SaveEquipType shares with the UPDATE.
        SaveEquipType("INSERT INTO EquipType (nfesNbr, equipTypeDesc, weight) VALUES (@p0, @p1, @p2)", 0)
    End Sub

    Private Sub btnChange_Click(sender As Object, e As EventArgs) Handles btnChange.Click
        If dgEquipType.CurrentRow Is Nothing Then Exit Sub
        SaveEquipType("UPDATE EquipType SET nfesNbr=@p0, equipTypeDesc=@p1, weight=@p2 WHERE equipTypeId=@p3", dgEquipType.CurrentRow.Cells(0).Value)
    End Sub

    Private Sub SaveEquipType(aSQL As String, aId As Object)

        ' NFES and description are stored exactly as typed, without trimming. Val makes the weight
        ' a Double: "1.5 lb" gives 1.5, and a blank box gives 0.
        Dim wError As String = ExecuteParms(aSQL, txtNFES.Text, txtDesc.Text, Val(txtWeight.Text), aId)
        If wError <> "True" Then
            MessageBox.Show(wError, gMsgText)
            Exit Sub
        End If
        ' The reload happens only after a successful save, so after an error the boxes keep the
        ' user's text.
        LoadEquipTypes()

    End Sub

    Private Sub btnClose_Click(sender As Object, e As EventArgs) Handles btnClose.Click
        Me.Close()
    End Sub

End Class
