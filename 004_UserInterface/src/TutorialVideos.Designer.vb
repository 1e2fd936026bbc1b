<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class TutorialVideos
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
        Me.butIntroduction = New DevExpress.XtraEditors.SimpleButton()
        Me.butRecords = New DevExpress.XtraEditors.SimpleButton()
        Me.butSecurity = New DevExpress.XtraEditors.SimpleButton()
        Me.butDone = New DevExpress.XtraEditors.SimpleButton()
        Me.SuspendLayout()
        '
        'lblTitle
        '
        Me.lblTitle.AutoSize = True
        Me.lblTitle.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold)
        Me.lblTitle.Location = New System.Drawing.Point(20, 20)
        Me.lblTitle.Name = "lblTitle"
        Me.lblTitle.TabIndex = 0
        Me.lblTitle.Text = "Tutorial videos"
        '
        'butIntroduction
        '
        Me.butIntroduction.Location = New System.Drawing.Point(20, 60)
        Me.butIntroduction.Name = "butIntroduction"
        Me.butIntroduction.Size = New System.Drawing.Size(220, 30)
        Me.butIntroduction.TabIndex = 1
        Me.butIntroduction.Text = "Introduction"
        '
        'butRecords
        '
        Me.butRecords.Location = New System.Drawing.Point(20, 100)
        Me.butRecords.Name = "butRecords"
        Me.butRecords.Size = New System.Drawing.Size(220, 30)
        Me.butRecords.TabIndex = 2
        Me.butRecords.Text = "Keeping your records"
        '
        'butSecurity
        '
        Me.butSecurity.Location = New System.Drawing.Point(20, 140)
        Me.butSecurity.Name = "butSecurity"
        Me.butSecurity.Size = New System.Drawing.Size(220, 30)
        Me.butSecurity.TabIndex = 3
        Me.butSecurity.Text = "Settings and security"
        '
        'butDone
        '
        Me.butDone.Location = New System.Drawing.Point(20, 200)
        Me.butDone.Name = "butDone"
        Me.butDone.Size = New System.Drawing.Size(220, 30)
        Me.butDone.TabIndex = 4
        Me.butDone.Text = "Done - go to the program"
        '
        'TutorialVideos
        '
        Me.Controls.Add(Me.lblTitle)
        Me.Controls.Add(Me.butIntroduction)
        Me.Controls.Add(Me.butRecords)
        Me.Controls.Add(Me.butSecurity)
        Me.Controls.Add(Me.butDone)
        Me.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Name = "TutorialVideos"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents lblTitle As System.Windows.Forms.Label
    Friend WithEvents butIntroduction As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents butRecords As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents butSecurity As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents butDone As DevExpress.XtraEditors.SimpleButton
End Class
