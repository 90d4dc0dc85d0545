<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmCellSate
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

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.dgCellSate = New System.Windows.Forms.DataGridView()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.txtCellSatNbr = New System.Windows.Forms.TextBox()
        Me.rbCell = New System.Windows.Forms.RadioButton()
        Me.rbSate = New System.Windows.Forms.RadioButton()
        Me.btnAdd = New System.Windows.Forms.Button()
        Me.btnUpdate = New System.Windows.Forms.Button()
        Me.btnClose = New System.Windows.Forms.Button()
        CType(Me.dgCellSate, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        Me.dgCellSate.AllowUserToAddRows = False
        Me.dgCellSate.AllowUserToDeleteRows = False
        Me.dgCellSate.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.dgCellSate.Location = New System.Drawing.Point(20, 20)
        Me.dgCellSate.MultiSelect = False
        Me.dgCellSate.Name = "dgCellSate"
        Me.dgCellSate.ReadOnly = True
        Me.dgCellSate.RowHeadersVisible = False
        Me.dgCellSate.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgCellSate.Size = New System.Drawing.Size(420, 200)
        Me.dgCellSate.TabIndex = 0
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(20, 238)
        Me.Label1.Text = "Phone Number:"
        Me.txtCellSatNbr.Location = New System.Drawing.Point(150, 235)
        Me.txtCellSatNbr.Name = "txtCellSatNbr"
        Me.txtCellSatNbr.Size = New System.Drawing.Size(160, 23)
        Me.txtCellSatNbr.TabIndex = 1
        Me.rbCell.AutoSize = True
        Me.rbCell.Checked = True
        Me.rbCell.Location = New System.Drawing.Point(150, 270)
        Me.rbCell.Name = "rbCell"
        Me.rbCell.TabIndex = 2
        Me.rbCell.TabStop = True
        Me.rbCell.Text = "Cell"
        Me.rbSate.AutoSize = True
        Me.rbSate.Location = New System.Drawing.Point(230, 270)
        Me.rbSate.Name = "rbSate"
        Me.rbSate.TabIndex = 3
        Me.rbSate.Text = "Satellite"
        Me.btnAdd.Location = New System.Drawing.Point(150, 305)
        Me.btnAdd.Name = "btnAdd"
        Me.btnAdd.Size = New System.Drawing.Size(85, 30)
        Me.btnAdd.TabIndex = 4
        Me.btnAdd.Text = "Add"
        Me.btnUpdate.Location = New System.Drawing.Point(250, 305)
        Me.btnUpdate.Name = "btnUpdate"
        Me.btnUpdate.Size = New System.Drawing.Size(85, 30)
        Me.btnUpdate.TabIndex = 5
        Me.btnUpdate.Text = "Change"
        Me.btnClose.Location = New System.Drawing.Point(355, 305)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Size = New System.Drawing.Size(85, 30)
        Me.btnClose.TabIndex = 6
        Me.btnClose.Text = "Close"
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(460, 355)
        Me.Controls.Add(Me.btnClose)
        Me.Controls.Add(Me.btnUpdate)
        Me.Controls.Add(Me.btnAdd)
        Me.Controls.Add(Me.rbSate)
        Me.Controls.Add(Me.rbCell)
        Me.Controls.Add(Me.txtCellSatNbr)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.dgCellSate)
        Me.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Name = "frmCellSate"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Cell/Satellite Phones"
        CType(Me.dgCellSate, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents dgCellSate As DataGridView
    Friend WithEvents Label1 As Label
    Friend WithEvents txtCellSatNbr As TextBox
    Friend WithEvents rbCell As RadioButton
    Friend WithEvents rbSate As RadioButton
    Friend WithEvents btnAdd As Button
    Friend WithEvents btnUpdate As Button
    Friend WithEvents btnClose As Button
End Class
