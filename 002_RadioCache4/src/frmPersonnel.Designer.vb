<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmPersonnel
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.lstPersonnel = New ListBox()
        Me.Label1 = New Label()
        Me.txtFirstName = New TextBox()
        Me.Label2 = New Label()
        Me.txtLastName = New TextBox()
        Me.Label3 = New Label()
        Me.txtResNbr1 = New TextBox()
        Me.txtResNbr2 = New TextBox()
        Me.Label4 = New Label()
        Me.cmbJobTitle = New ComboBox()
        Me.Label5 = New Label()
        Me.txtLastDay = New TextBox()
        Me.btnAdd = New Button()
        Me.btnChange = New Button()
        Me.btnClose = New Button()
        Me.SuspendLayout()
        '
        'lstPersonnel
        '
        Me.lstPersonnel.Location = New Point(20, 15)
        Me.lstPersonnel.Name = "lstPersonnel"
        Me.lstPersonnel.Size = New Size(560, 132)
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New Point(20, 170)
        Me.Label1.Text = "First Name:"
        '
        'txtFirstName
        '
        Me.txtFirstName.Location = New Point(125, 167)
        Me.txtFirstName.Name = "txtFirstName"
        Me.txtFirstName.Size = New Size(160, 23)
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New Point(310, 170)
        Me.Label2.Text = "Last Name:"
        '
        'txtLastName
        '
        Me.txtLastName.Location = New Point(420, 167)
        Me.txtLastName.Name = "txtLastName"
        Me.txtLastName.Size = New Size(160, 23)
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New Point(20, 205)
        Me.Label3.Text = "Resource Nbr:"
        '
        'txtResNbr1
        '
        Me.txtResNbr1.Location = New Point(125, 202)
        Me.txtResNbr1.MaxLength = 1
        Me.txtResNbr1.Name = "txtResNbr1"
        Me.txtResNbr1.Size = New Size(22, 23)
        '
        'txtResNbr2
        '
        Me.txtResNbr2.Location = New Point(153, 202)
        Me.txtResNbr2.Name = "txtResNbr2"
        Me.txtResNbr2.Size = New Size(60, 23)
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New Point(310, 205)
        Me.Label4.Text = "Job Title:"
        '
        'cmbJobTitle
        '
        Me.cmbJobTitle.DropDownStyle = ComboBoxStyle.DropDownList
        Me.cmbJobTitle.Location = New Point(420, 202)
        Me.cmbJobTitle.Name = "cmbJobTitle"
        Me.cmbJobTitle.Size = New Size(100, 24)
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New Point(20, 240)
        Me.Label5.Text = "Last Day:"
        '
        'txtLastDay
        '
        Me.txtLastDay.Location = New Point(125, 237)
        Me.txtLastDay.Name = "txtLastDay"
        Me.txtLastDay.Size = New Size(100, 23)
        '
        'btnAdd
        '
        Me.btnAdd.Location = New Point(125, 285)
        Me.btnAdd.Name = "btnAdd"
        Me.btnAdd.Size = New Size(75, 30)
        Me.btnAdd.Text = "Add"
        '
        'btnChange
        '
        Me.btnChange.Enabled = False
        Me.btnChange.Location = New Point(225, 285)
        Me.btnChange.Name = "btnChange"
        Me.btnChange.Size = New Size(75, 30)
        Me.btnChange.Text = "Change"
        '
        'btnClose
        '
        Me.btnClose.Location = New Point(325, 285)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Size = New Size(75, 30)
        Me.btnClose.Text = "Close"
        '
        'frmPersonnel
        '
        Me.AutoScaleDimensions = New SizeF(7.0!, 16.0!)
        Me.AutoScaleMode = AutoScaleMode.Font
        Me.ClientSize = New Size(600, 335)
        Me.Controls.Add(Me.lstPersonnel)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.txtFirstName)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.txtLastName)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.txtResNbr1)
        Me.Controls.Add(Me.txtResNbr2)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.cmbJobTitle)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.txtLastDay)
        Me.Controls.Add(Me.btnAdd)
        Me.Controls.Add(Me.btnChange)
        Me.Controls.Add(Me.btnClose)
        Me.Font = New Font("Microsoft Sans Serif", 10.0!, FontStyle.Bold)
        Me.Name = "frmPersonnel"
        Me.StartPosition = FormStartPosition.CenterScreen
        Me.Text = "Personnel"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents lstPersonnel As ListBox
    Friend WithEvents Label1 As Label
    Friend WithEvents txtFirstName As TextBox
    Friend WithEvents Label2 As Label
    Friend WithEvents txtLastName As TextBox
    Friend WithEvents Label3 As Label
    Friend WithEvents txtResNbr1 As TextBox
    Friend WithEvents txtResNbr2 As TextBox
    Friend WithEvents Label4 As Label
    Friend WithEvents cmbJobTitle As ComboBox
    Friend WithEvents Label5 As Label
    Friend WithEvents txtLastDay As TextBox
    Friend WithEvents btnAdd As Button
    Friend WithEvents btnChange As Button
    Friend WithEvents btnClose As Button
End Class
