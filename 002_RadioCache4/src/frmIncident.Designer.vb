<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmIncident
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
        Me.Label1 = New System.Windows.Forms.Label()
        Me.cmbIncident = New System.Windows.Forms.ComboBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.txtIncidentName = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.txtIncidentNumber = New System.Windows.Forms.TextBox()
        Me.btnOK = New System.Windows.Forms.Button()
        Me.btnExit = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(20, 23)
        Me.Label1.Name = "Label1"
        Me.Label1.Text = "Incident:"
        '
        'cmbIncident
        '
        Me.cmbIncident.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbIncident.Location = New System.Drawing.Point(160, 20)
        Me.cmbIncident.Name = "cmbIncident"
        Me.cmbIncident.Size = New System.Drawing.Size(280, 24)
        Me.cmbIncident.TabIndex = 0
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(20, 63)
        Me.Label2.Name = "Label2"
        Me.Label2.Text = "Incident Name:"
        '
        'txtIncidentName
        '
        Me.txtIncidentName.Enabled = False
        Me.txtIncidentName.Location = New System.Drawing.Point(160, 60)
        Me.txtIncidentName.Name = "txtIncidentName"
        Me.txtIncidentName.Size = New System.Drawing.Size(280, 23)
        Me.txtIncidentName.TabIndex = 1
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(20, 98)
        Me.Label3.Name = "Label3"
        Me.Label3.Text = "Incident Number:"
        '
        'txtIncidentNumber
        '
        Me.txtIncidentNumber.Enabled = False
        Me.txtIncidentNumber.Location = New System.Drawing.Point(160, 95)
        Me.txtIncidentNumber.Name = "txtIncidentNumber"
        Me.txtIncidentNumber.Size = New System.Drawing.Size(180, 23)
        Me.txtIncidentNumber.TabIndex = 2
        '
        'btnOK
        '
        Me.btnOK.Location = New System.Drawing.Point(160, 140)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.Size = New System.Drawing.Size(75, 30)
        Me.btnOK.TabIndex = 3
        Me.btnOK.Text = "OK"
        Me.btnOK.UseVisualStyleBackColor = True
        '
        'btnExit
        '
        Me.btnExit.Location = New System.Drawing.Point(265, 140)
        Me.btnExit.Name = "btnExit"
        Me.btnExit.Size = New System.Drawing.Size(75, 30)
        Me.btnExit.TabIndex = 4
        Me.btnExit.Text = "Exit"
        Me.btnExit.UseVisualStyleBackColor = True
        '
        'frmIncident
        '
        Me.AcceptButton = Me.btnOK
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(470, 195)
        Me.Controls.Add(Me.btnExit)
        Me.Controls.Add(Me.btnOK)
        Me.Controls.Add(Me.txtIncidentNumber)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.txtIncidentName)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.cmbIncident)
        Me.Controls.Add(Me.Label1)
        Me.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Name = "frmIncident"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Radio Cache ---- Select Incident"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents Label1 As Label
    Friend WithEvents cmbIncident As ComboBox
    Friend WithEvents Label2 As Label
    Friend WithEvents txtIncidentName As TextBox
    Friend WithEvents Label3 As Label
    Friend WithEvents txtIncidentNumber As TextBox
    Friend WithEvents btnOK As Button
    Friend WithEvents btnExit As Button
End Class
