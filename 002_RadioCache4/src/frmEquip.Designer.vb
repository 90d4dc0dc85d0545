<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmEquip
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
        Me.dgEquip = New DataGridView()
        Me.Label1 = New Label()
        Me.cmbEquipType = New ComboBox()
        Me.Label2 = New Label()
        Me.txtKit = New TextBox()
        Me.Label3 = New Label()
        Me.txtSerial = New TextBox()
        Me.Label4 = New Label()
        Me.txtQty = New TextBox()
        Me.btnAdd = New Button()
        Me.btnChange = New Button()
        Me.btnDelete = New Button()
        Me.btnClose = New Button()
        CType(Me.dgEquip, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'dgEquip
        '
        Me.dgEquip.AllowUserToAddRows = False
        Me.dgEquip.AllowUserToDeleteRows = False
        Me.dgEquip.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.Fill
        Me.dgEquip.Location = New Point(20, 15)
        Me.dgEquip.MultiSelect = False
        Me.dgEquip.Name = "dgEquip"
        Me.dgEquip.ReadOnly = True
        Me.dgEquip.SelectionMode = DataGridViewSelectionMode.FullRowSelect
        Me.dgEquip.Size = New Size(560, 220)
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New Point(20, 253)
        Me.Label1.Name = "Label1"
        Me.Label1.Text = "Type:"
        '
        'cmbEquipType
        '
        Me.cmbEquipType.DropDownStyle = ComboBoxStyle.DropDownList
        Me.cmbEquipType.Location = New Point(110, 250)
        Me.cmbEquipType.Name = "cmbEquipType"
        Me.cmbEquipType.Size = New Size(340, 24)
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New Point(20, 288)
        Me.Label2.Name = "Label2"
        Me.Label2.Text = "Kit:"
        '
        'txtKit
        '
        Me.txtKit.Location = New Point(110, 285)
        Me.txtKit.Name = "txtKit"
        Me.txtKit.Size = New Size(120, 23)
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New Point(260, 288)
        Me.Label3.Name = "Label3"
        Me.Label3.Text = "S #:"
        '
        'txtSerial
        '
        Me.txtSerial.Location = New Point(310, 285)
        Me.txtSerial.Name = "txtSerial"
        Me.txtSerial.Size = New Size(140, 23)
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New Point(20, 323)
        Me.Label4.Name = "Label4"
        Me.Label4.Text = "Quantity:"
        '
        'txtQty
        '
        Me.txtQty.Location = New Point(110, 320)
        Me.txtQty.Name = "txtQty"
        Me.txtQty.Size = New Size(60, 23)
        '
        'btnAdd
        '
        Me.btnAdd.Location = New Point(110, 365)
        Me.btnAdd.Name = "btnAdd"
        Me.btnAdd.Size = New Size(85, 30)
        Me.btnAdd.Text = "Add"
        '
        'btnChange
        '
        Me.btnChange.Location = New Point(210, 365)
        Me.btnChange.Name = "btnChange"
        Me.btnChange.Size = New Size(85, 30)
        Me.btnChange.Text = "Change"
        '
        'btnDelete
        '
        Me.btnDelete.Location = New Point(310, 365)
        Me.btnDelete.Name = "btnDelete"
        Me.btnDelete.Size = New Size(85, 30)
        Me.btnDelete.Text = "Delete"
        '
        'btnClose
        '
        Me.btnClose.Location = New Point(410, 365)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Size = New Size(85, 30)
        Me.btnClose.Text = "Close"
        '
        'frmEquip
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 16.0!)
        Me.AutoScaleMode = AutoScaleMode.Font
        Me.ClientSize = New Size(600, 415)
        Me.Controls.Add(Me.btnClose)
        Me.Controls.Add(Me.btnDelete)
        Me.Controls.Add(Me.btnChange)
        Me.Controls.Add(Me.btnAdd)
        Me.Controls.Add(Me.txtQty)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.txtSerial)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.txtKit)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.cmbEquipType)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.dgEquip)
        Me.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Name = "frmEquip"
        Me.StartPosition = FormStartPosition.CenterScreen
        Me.Text = "Radio Cache ---- Equipment"
        CType(Me.dgEquip, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents dgEquip As DataGridView
    Friend WithEvents Label1 As Label
    Friend WithEvents cmbEquipType As ComboBox
    Friend WithEvents Label2 As Label
    Friend WithEvents txtKit As TextBox
    Friend WithEvents Label3 As Label
    Friend WithEvents txtSerial As TextBox
    Friend WithEvents Label4 As Label
    Friend WithEvents txtQty As TextBox
    Friend WithEvents btnAdd As Button
    Friend WithEvents btnChange As Button
    Friend WithEvents btnDelete As Button
    Friend WithEvents btnClose As Button
End Class
