<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmWaybill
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
        Me.clbEquip = New CheckedListBox()
        Me.Label1 = New Label()
        Me.dpDate = New DateTimePicker()
        Me.Label2 = New Label()
        Me.txtShipTo = New TextBox()
        Me.Label3 = New Label()
        Me.txtShipFrom = New TextBox()
        Me.Label4 = New Label()
        Me.txtContact = New TextBox()
        Me.Label5 = New Label()
        Me.txtContactPhone = New TextBox()
        Me.btnCreate = New Button()
        Me.btnClose = New Button()
        Me.SuspendLayout()
        '
        'clbEquip
        '
        Me.clbEquip.CheckOnClick = True
        Me.clbEquip.Location = New Point(20, 15)
        Me.clbEquip.Name = "clbEquip"
        Me.clbEquip.Size = New Size(560, 184)
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New Point(20, 218)
        Me.Label1.Name = "Label1"
        Me.Label1.Text = "Date:"
        '
        'dpDate
        '
        Me.dpDate.Location = New Point(110, 215)
        Me.dpDate.Name = "dpDate"
        Me.dpDate.Size = New Size(300, 23)
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New Point(20, 255)
        Me.Label2.Name = "Label2"
        Me.Label2.Text = "Ship To:"
        '
        'txtShipTo
        '
        Me.txtShipTo.Multiline = True
        Me.txtShipTo.Location = New Point(20, 277)
        Me.txtShipTo.Name = "txtShipTo"
        Me.txtShipTo.Size = New Size(270, 90)
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New Point(310, 255)
        Me.Label3.Name = "Label3"
        Me.Label3.Text = "Ship From:"
        '
        'txtShipFrom
        '
        Me.txtShipFrom.Multiline = True
        Me.txtShipFrom.Location = New Point(310, 277)
        Me.txtShipFrom.Name = "txtShipFrom"
        Me.txtShipFrom.Size = New Size(270, 90)
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New Point(20, 388)
        Me.Label4.Name = "Label4"
        Me.Label4.Text = "Contact:"
        '
        'txtContact
        '
        Me.txtContact.Location = New Point(110, 385)
        Me.txtContact.Name = "txtContact"
        Me.txtContact.Size = New Size(200, 23)
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New Point(330, 388)
        Me.Label5.Name = "Label5"
        Me.Label5.Text = "Phone:"
        '
        'txtContactPhone
        '
        Me.txtContactPhone.Location = New Point(400, 385)
        Me.txtContactPhone.Name = "txtContactPhone"
        Me.txtContactPhone.Size = New Size(180, 23)
        '
        'btnCreate
        '
        Me.btnCreate.Location = New Point(190, 430)
        Me.btnCreate.Name = "btnCreate"
        Me.btnCreate.Size = New Size(85, 30)
        Me.btnCreate.Text = "Create"
        '
        'btnClose
        '
        Me.btnClose.Location = New Point(320, 430)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Size = New Size(85, 30)
        Me.btnClose.Text = "Close"
        '
        'frmWaybill
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 16.0!)
        Me.AutoScaleMode = AutoScaleMode.Font
        Me.ClientSize = New Size(600, 480)
        Me.Controls.Add(Me.btnClose)
        Me.Controls.Add(Me.btnCreate)
        Me.Controls.Add(Me.txtContactPhone)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.txtContact)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.txtShipFrom)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.txtShipTo)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.dpDate)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.clbEquip)
        Me.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Name = "frmWaybill"
        Me.StartPosition = FormStartPosition.CenterScreen
        Me.Text = "Radio Cache ---- Waybills"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents clbEquip As CheckedListBox
    Friend WithEvents Label1 As Label
    Friend WithEvents dpDate As DateTimePicker
    Friend WithEvents Label2 As Label
    Friend WithEvents txtShipTo As TextBox
    Friend WithEvents Label3 As Label
    Friend WithEvents txtShipFrom As TextBox
    Friend WithEvents Label4 As Label
    Friend WithEvents txtContact As TextBox
    Friend WithEvents Label5 As Label
    Friend WithEvents txtContactPhone As TextBox
    Friend WithEvents btnCreate As Button
    Friend WithEvents btnClose As Button
End Class
