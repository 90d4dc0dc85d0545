<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmCacheAdd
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
        Me.Label1 = New System.Windows.Forms.Label()
        Me.txtRadioCache = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.nudFirstNbr = New System.Windows.Forms.NumericUpDown()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.nudLastNbr = New System.Windows.Forms.NumericUpDown()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.cmbRadioType = New System.Windows.Forms.ComboBox()
        Me.btnSave = New System.Windows.Forms.Button()
        Me.btnCancel = New System.Windows.Forms.Button()
        CType(Me.nudFirstNbr, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudLastNbr, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(20, 23)
        Me.Label1.Text = "Radio Cache:"
        Me.txtRadioCache.Location = New System.Drawing.Point(190, 20)
        Me.txtRadioCache.Name = "txtRadioCache"
        Me.txtRadioCache.Size = New System.Drawing.Size(180, 23)
        Me.txtRadioCache.TabIndex = 0
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(20, 58)
        Me.Label2.Text = "First Radio Number:"
        Me.nudFirstNbr.Location = New System.Drawing.Point(190, 55)
        Me.nudFirstNbr.Maximum = New Decimal(New Integer() {9999, 0, 0, 0})
        Me.nudFirstNbr.Name = "nudFirstNbr"
        Me.nudFirstNbr.Size = New System.Drawing.Size(80, 23)
        Me.nudFirstNbr.TabIndex = 1
        Me.nudFirstNbr.Value = New Decimal(New Integer() {1, 0, 0, 0})
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(20, 93)
        Me.Label3.Text = "Last Radio Number:"
        Me.nudLastNbr.Location = New System.Drawing.Point(190, 90)
        Me.nudLastNbr.Maximum = New Decimal(New Integer() {9999, 0, 0, 0})
        Me.nudLastNbr.Name = "nudLastNbr"
        Me.nudLastNbr.Size = New System.Drawing.Size(80, 23)
        Me.nudLastNbr.TabIndex = 2
        Me.nudLastNbr.Value = New Decimal(New Integer() {1, 0, 0, 0})
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(20, 128)
        Me.Label4.Text = "Radio Type:"
        Me.cmbRadioType.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbRadioType.Location = New System.Drawing.Point(190, 125)
        Me.cmbRadioType.Name = "cmbRadioType"
        Me.cmbRadioType.Size = New System.Drawing.Size(180, 24)
        Me.cmbRadioType.TabIndex = 3
        Me.btnSave.Location = New System.Drawing.Point(190, 170)
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Size = New System.Drawing.Size(75, 30)
        Me.btnSave.TabIndex = 4
        Me.btnSave.Text = "Save"
        Me.btnCancel.Location = New System.Drawing.Point(295, 170)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(75, 30)
        Me.btnCancel.TabIndex = 5
        Me.btnCancel.Text = "Cancel"
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(400, 225)
        Me.Controls.Add(Me.btnCancel)
        Me.Controls.Add(Me.btnSave)
        Me.Controls.Add(Me.cmbRadioType)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.nudLastNbr)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.nudFirstNbr)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.txtRadioCache)
        Me.Controls.Add(Me.Label1)
        Me.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Name = "frmCacheAdd"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Add Radio Cache"
        CType(Me.nudFirstNbr, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudLastNbr, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents Label1 As Label
    Friend WithEvents txtRadioCache As TextBox
    Friend WithEvents Label2 As Label
    Friend WithEvents nudFirstNbr As NumericUpDown
    Friend WithEvents Label3 As Label
    Friend WithEvents nudLastNbr As NumericUpDown
    Friend WithEvents Label4 As Label
    Friend WithEvents cmbRadioType As ComboBox
    Friend WithEvents btnSave As Button
    Friend WithEvents btnCancel As Button
End Class
