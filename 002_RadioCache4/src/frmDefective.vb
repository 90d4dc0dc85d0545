''' <summary>
''' Records whether one radio is defective: the caller sets the three public parm fields before
''' showing the form, Load copies them and the picker's date into text boxes, and Save writes the
''' choice to that radio's row by ID.
''' </summary>
Public Class frmDefective
    Public parmRadioCache As String
    Public parmRadioNbr As Integer
    Public parmRadioId As Integer

    Private Sub frmDefective_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        txtRadioCache.Text = parmRadioCache
        txtRadioNbr.Text = parmRadioNbr
        txtDate.Text = Format(dpDateDefective.Value, "MM/dd/yy")

    End Sub

    Private Sub btnSave_Click(sender As Object, e As EventArgs) Handles btnSave.Click
        Dim sql As String
        Dim Defective = "N"
        Dim DefectiveDate, DefectiveReason As String
        Dim UpdateResult As String
        Dim lastNameText, firstNameText As String
        lastNameText = ""
        firstNameText = ""

        ' Marking a radio defective also overwrites its assigned names with a fixed placeholder,
        ' while choosing No clears the date, reason and both names.
        If rbYes.Checked Then
            Defective = "Y"
            DefectiveDate = txtDate.Text
            DefectiveReason = txtReason.Text
            lastNameText = ",lastName='Bad Radio'"
            firstNameText = ",firstName='X'"
        End If

        ' If neither button is checked, the name fragments stay empty, so the name columns are
        ' left unchanged.
        If rbNo.Checked Then
            Defective = "N"
            DefectiveDate = ""
            DefectiveReason = ""
            lastNameText = ",lastName=''"
            firstNameText = ",firstName=''"
        End If

        sql = "update radio " &
            "set defective ='" & Defective & "', " &
            "defectiveDate= '" & DefectiveDate & "', " &
            "defectiveReason='" & EditTextForQuotes(DefectiveReason) & "' " &
            lastNameText & firstNameText &
            " WHERE ID=" & parmRadioId

        oConn = oFun.OpenConnection(gDB_path)
        UpdateResult = oFun.UpdateDB(oConn, sql)

        ' UpdateDB signals success with the exact string "True"; anything else is shown as the
        ' error, and the form stays open for another try.
        If UpdateResult <> "True" Then
            'There were problems updating the database            
            MessageBox.Show(UpdateResult, gMsgText)
            oFun.CloseDB(oConn)
            Exit Sub
        Else
            MessageBox.Show("Update Successful", gMsgText)
            oFun.CloseDB(oConn)
            Me.Close()
        End If

    End Sub

    Private Sub btnCancel_Click(sender As Object, e As EventArgs) Handles btnCancel.Click
        Me.Close()

    End Sub

    Private Sub dpDateDefective_ValueChanged(sender As Object, e As EventArgs) Handles dpDateDefective.ValueChanged
        ' Keeps txtDate in step with the picker, because Save reads the text box rather than the
        ' picker.
        txtDate.Text = Format(dpDateDefective.Value, "MM/dd/yy")

    End Sub
End Class
