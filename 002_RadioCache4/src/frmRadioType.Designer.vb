<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmRadioType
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
        Me.dgRadioType = New System.Windows.Forms.DataGridView()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.txtRadioTypeDesc = New System.Windows.Forms.TextBox()
        Me.btnAdd = New System.Windows.Forms.Button()
        Me.btnUpdate = New System.Windows.Forms.Button()
        Me.btnClose = New System.Windows.Forms.Button()
        CType(Me.dgRadioType, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        Me.dgRadioType.AllowUserToAddRows = False
        Me.dgRadioType.AllowUserToDeleteRows = False
        Me.dgRadioType.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.dgRadioType.Location = New System.Drawing.Point(20, 20)
        Me.dgRadioType.MultiSelect = False
        Me.dgRadioType.Name = "dgRadioType"
        Me.dgRadioType.ReadOnly = True
        Me.dgRadioType.RowHeadersVisible = False
        Me.dgRadioType.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgRadioType.Size = New System.Drawing.Size(400, 200)
        Me.dgRadioType.TabIndex = 0
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(20, 238)
        Me.Label1.Text = "Description:"
        Me.txtRadioTypeDesc.Location = New System.Drawing.Point(130, 235)
        Me.txtRadioTypeDesc.Name = "txtRadioTypeDesc"
        Me.txtRadioTypeDesc.Size = New System.Drawing.Size(290, 23)
        Me.txtRadioTypeDesc.TabIndex = 1
        Me.btnAdd.Location = New System.Drawing.Point(130, 275)
        Me.btnAdd.Name = "btnAdd"
        Me.btnAdd.Size = New System.Drawing.Size(85, 30)
        Me.btnAdd.TabIndex = 2
        Me.btnAdd.Text = "Add"
        Me.btnUpdate.Location = New System.Drawing.Point(230, 275)
        Me.btnUpdate.Name = "btnUpdate"
        Me.btnUpdate.Size = New System.Drawing.Size(85, 30)
        Me.btnUpdate.TabIndex = 3
        Me.btnUpdate.Text = "Change"
        Me.btnClose.Location = New System.Drawing.Point(335, 275)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Size = New System.Drawing.Size(85, 30)
        Me.btnClose.TabIndex = 4
        Me.btnClose.Text = "Close"
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(440, 325)
        Me.Controls.Add(Me.btnClose)
        Me.Controls.Add(Me.btnUpdate)
        Me.Controls.Add(Me.btnAdd)
        Me.Controls.Add(Me.txtRadioTypeDesc)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.dgRadioType)
        Me.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Name = "frmRadioType"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Radio Types"
        CType(Me.dgRadioType, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents dgRadioType As DataGridView
    Friend WithEvents Label1 As Label
    Friend WithEvents txtRadioTypeDesc As TextBox
    Friend WithEvents btnAdd As Button
    Friend WithEvents btnUpdate As Button
    Friend WithEvents btnClose As Button
End Class
