<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmEquipType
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
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.dgEquipType = New DataGridView()
        Me.Label1 = New Label()
        Me.txtNFES = New TextBox()
        Me.Label2 = New Label()
        Me.txtDesc = New TextBox()
        Me.Label3 = New Label()
        Me.txtWeight = New TextBox()
        Me.btnAdd = New Button()
        Me.btnChange = New Button()
        Me.btnClose = New Button()
        CType(Me.dgEquipType, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'dgEquipType
        '
        Me.dgEquipType.AllowUserToAddRows = False
        Me.dgEquipType.AllowUserToDeleteRows = False
        Me.dgEquipType.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.Fill
        Me.dgEquipType.Location = New Point(20, 15)
        Me.dgEquipType.MultiSelect = False
        Me.dgEquipType.Name = "dgEquipType"
        Me.dgEquipType.ReadOnly = True
        Me.dgEquipType.SelectionMode = DataGridViewSelectionMode.FullRowSelect
        Me.dgEquipType.Size = New Size(520, 220)
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New Point(20, 253)
        Me.Label1.Name = "Label1"
        Me.Label1.Text = "NFES #:"
        '
        'txtNFES
        '
        Me.txtNFES.Location = New Point(140, 250)
        Me.txtNFES.Name = "txtNFES"
        Me.txtNFES.Size = New Size(120, 23)
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New Point(20, 288)
        Me.Label2.Name = "Label2"
        Me.Label2.Text = "Description:"
        '
        'txtDesc
        '
        Me.txtDesc.Location = New Point(140, 285)
        Me.txtDesc.Name = "txtDesc"
        Me.txtDesc.Size = New Size(400, 23)
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New Point(20, 323)
        Me.Label3.Name = "Label3"
        Me.Label3.Text = "Weight (1 pc):"
        '
        'txtWeight
        '
        Me.txtWeight.Location = New Point(140, 320)
        Me.txtWeight.Name = "txtWeight"
        Me.txtWeight.Size = New Size(80, 23)
        '
        'btnAdd
        '
        Me.btnAdd.Location = New Point(140, 365)
        Me.btnAdd.Name = "btnAdd"
        Me.btnAdd.Size = New Size(85, 30)
        Me.btnAdd.Text = "Add"
        '
        'btnChange
        '
        Me.btnChange.Location = New Point(245, 365)
        Me.btnChange.Name = "btnChange"
        Me.btnChange.Size = New Size(85, 30)
        Me.btnChange.Text = "Change"
        '
        'btnClose
        '
        Me.btnClose.Location = New Point(350, 365)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Size = New Size(85, 30)
        Me.btnClose.Text = "Close"
        '
        'frmEquipType
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 16.0!)
        Me.AutoScaleMode = AutoScaleMode.Font
        Me.ClientSize = New Size(560, 415)
        Me.Controls.Add(Me.btnClose)
        Me.Controls.Add(Me.btnChange)
        Me.Controls.Add(Me.btnAdd)
        Me.Controls.Add(Me.txtWeight)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.txtDesc)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.txtNFES)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.dgEquipType)
        Me.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Name = "frmEquipType"
        Me.StartPosition = FormStartPosition.CenterScreen
        Me.Text = "Radio Cache ---- Equipment Types"
        CType(Me.dgEquipType, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents dgEquipType As DataGridView
    Friend WithEvents Label1 As Label
    Friend WithEvents txtNFES As TextBox
    Friend WithEvents Label2 As Label
    Friend WithEvents txtDesc As TextBox
    Friend WithEvents Label3 As Label
    Friend WithEvents txtWeight As TextBox
    Friend WithEvents btnAdd As Button
    Friend WithEvents btnChange As Button
    Friend WithEvents btnClose As Button
End Class
