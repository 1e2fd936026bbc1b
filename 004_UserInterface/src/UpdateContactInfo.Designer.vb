<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class UpdateContactInfo
    Inherits DevExpress.XtraEditors.XtraUserControl

    'UserControl overrides dispose to clean up the component list.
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

    Private components As System.ComponentModel.IContainer

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.lblTitle = New System.Windows.Forms.Label()
        Me.lblFirstName = New DevExpress.XtraEditors.LabelControl()
        Me.txtFirstName = New DevExpress.XtraEditors.TextEdit()
        Me.lblLastName = New DevExpress.XtraEditors.LabelControl()
        Me.txtLastName = New DevExpress.XtraEditors.TextEdit()
        Me.lblEmail = New DevExpress.XtraEditors.LabelControl()
        Me.txtEmail = New DevExpress.XtraEditors.TextEdit()
        Me.lblCountry = New DevExpress.XtraEditors.LabelControl()
        Me.txtCountry = New DevExpress.XtraEditors.TextEdit()
        Me.lblPostalAddress = New DevExpress.XtraEditors.LabelControl()
        Me.txtPostalAddress = New DevExpress.XtraEditors.TextEdit()
        Me.lblStatus = New System.Windows.Forms.Label()
        Me.butSave = New DevExpress.XtraEditors.SimpleButton()
        Me.butCancel = New DevExpress.XtraEditors.SimpleButton()
        Me.SuspendLayout()
        '
        'lblTitle
        '
        Me.lblTitle.AutoSize = True
        Me.lblTitle.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold)
        Me.lblTitle.Location = New System.Drawing.Point(20, 20)
        Me.lblTitle.Name = "lblTitle"
        Me.lblTitle.TabIndex = 0
        Me.lblTitle.Text = "Account information"
        '
        'lblFirstName
        '
        Me.lblFirstName.Location = New System.Drawing.Point(20, 63)
        Me.lblFirstName.Name = "lblFirstName"
        Me.lblFirstName.TabIndex = 1
        Me.lblFirstName.Text = "First name"
        '
        'txtFirstName
        '
        Me.txtFirstName.Location = New System.Drawing.Point(140, 60)
        Me.txtFirstName.Name = "txtFirstName"
        Me.txtFirstName.Size = New System.Drawing.Size(260, 20)
        Me.txtFirstName.TabIndex = 2
        '
        'lblLastName
        '
        Me.lblLastName.Location = New System.Drawing.Point(20, 93)
        Me.lblLastName.Name = "lblLastName"
        Me.lblLastName.TabIndex = 3
        Me.lblLastName.Text = "Last name"
        '
        'txtLastName
        '
        Me.txtLastName.Location = New System.Drawing.Point(140, 90)
        Me.txtLastName.Name = "txtLastName"
        Me.txtLastName.Size = New System.Drawing.Size(260, 20)
        Me.txtLastName.TabIndex = 4
        '
        'lblEmail
        '
        Me.lblEmail.Location = New System.Drawing.Point(20, 123)
        Me.lblEmail.Name = "lblEmail"
        Me.lblEmail.TabIndex = 5
        Me.lblEmail.Text = "E-mail address"
        '
        'txtEmail
        '
        Me.txtEmail.Location = New System.Drawing.Point(140, 120)
        Me.txtEmail.Name = "txtEmail"
        Me.txtEmail.Size = New System.Drawing.Size(260, 20)
        Me.txtEmail.TabIndex = 6
        '
        'lblCountry
        '
        Me.lblCountry.Location = New System.Drawing.Point(20, 153)
        Me.lblCountry.Name = "lblCountry"
        Me.lblCountry.TabIndex = 7
        Me.lblCountry.Text = "Country"
        '
        'txtCountry
        '
        Me.txtCountry.Location = New System.Drawing.Point(140, 150)
        Me.txtCountry.Name = "txtCountry"
        Me.txtCountry.Size = New System.Drawing.Size(260, 20)
        Me.txtCountry.TabIndex = 8
        '
        'lblPostalAddress
        '
        Me.lblPostalAddress.Location = New System.Drawing.Point(20, 183)
        Me.lblPostalAddress.Name = "lblPostalAddress"
        Me.lblPostalAddress.TabIndex = 9
        Me.lblPostalAddress.Text = "Postal address"
        '
        'txtPostalAddress
        '
        Me.txtPostalAddress.Location = New System.Drawing.Point(140, 180)
        Me.txtPostalAddress.Name = "txtPostalAddress"
        Me.txtPostalAddress.Size = New System.Drawing.Size(260, 20)
        Me.txtPostalAddress.TabIndex = 10
        '
        'lblStatus
        '
        Me.lblStatus.AutoSize = True
        Me.lblStatus.ForeColor = System.Drawing.Color.Red
        Me.lblStatus.Location = New System.Drawing.Point(20, 210)
        Me.lblStatus.Name = "lblStatus"
        Me.lblStatus.TabIndex = 11
        '
        'butSave
        '
        Me.butSave.Enabled = False
        Me.butSave.Location = New System.Drawing.Point(140, 240)
        Me.butSave.Name = "butSave"
        Me.butSave.Size = New System.Drawing.Size(125, 30)
        Me.butSave.TabIndex = 12
        Me.butSave.Text = "Save"
        '
        'butCancel
        '
        Me.butCancel.Location = New System.Drawing.Point(275, 240)
        Me.butCancel.Name = "butCancel"
        Me.butCancel.Size = New System.Drawing.Size(125, 30)
        Me.butCancel.TabIndex = 13
        Me.butCancel.Text = "Cancel"
        '
        'UpdateContactInfo
        '
        Me.Controls.Add(Me.lblTitle)
        Me.Controls.Add(Me.lblFirstName)
        Me.Controls.Add(Me.txtFirstName)
        Me.Controls.Add(Me.lblLastName)
        Me.Controls.Add(Me.txtLastName)
        Me.Controls.Add(Me.lblEmail)
        Me.Controls.Add(Me.txtEmail)
        Me.Controls.Add(Me.lblCountry)
        Me.Controls.Add(Me.txtCountry)
        Me.Controls.Add(Me.lblPostalAddress)
        Me.Controls.Add(Me.txtPostalAddress)
        Me.Controls.Add(Me.lblStatus)
        Me.Controls.Add(Me.butSave)
        Me.Controls.Add(Me.butCancel)
        Me.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Name = "UpdateContactInfo"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents lblTitle As System.Windows.Forms.Label
    Friend WithEvents lblFirstName As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtFirstName As DevExpress.XtraEditors.TextEdit
    Friend WithEvents lblLastName As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtLastName As DevExpress.XtraEditors.TextEdit
    Friend WithEvents lblEmail As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtEmail As DevExpress.XtraEditors.TextEdit
    Friend WithEvents lblCountry As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtCountry As DevExpress.XtraEditors.TextEdit
    Friend WithEvents lblPostalAddress As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtPostalAddress As DevExpress.XtraEditors.TextEdit
    Friend WithEvents lblStatus As System.Windows.Forms.Label
    Friend WithEvents butSave As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents butCancel As DevExpress.XtraEditors.SimpleButton
End Class
