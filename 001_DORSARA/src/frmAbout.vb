''' <summary>
''' The About box that a program fills through its parm fields before ShowDialog.
''' </summary>
Public Class frmAbout
    ''' <summary>
    ''' Load is the only place these fields are read, so the caller must set them before the form is
    ''' shown, for example before ShowDialog; a value set later never reaches the labels.
    ''' </summary>
    Public parmTitle As String
    Public parmProgramVersion As String
    Public parmDLLversion As String
    Public parmDataVersion As String
    Public parmCompany As String
    Public parmCopyright As String

    ''' <summary>
    ''' Each label gets a fixed prefix joined to its field, so a field left Nothing shows the prefix
    ''' alone, and the caption becomes just "About ".
    ''' </summary>
    Private Sub frmAbout_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        Me.Text = "About " & parmTitle
        lblTitle.Text = parmTitle
        lblProgramVersion.Text = "Program Version:  " & parmProgramVersion
        lblDLLversion.Text = "DLL Version:  " & parmDLLversion
        lblDataVersion.Text = "Data Version:  " & parmDataVersion
        txtCompany.Text = parmCompany
        lblCopyright.Text = parmCopyright

    End Sub

    Private Sub btnOK_Click(sender As Object, e As EventArgs) Handles btnOK.Click

        Me.Close()

    End Sub

End Class
