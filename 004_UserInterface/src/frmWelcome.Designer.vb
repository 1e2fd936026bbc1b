<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmWelcome
	Inherits DevExpress.XtraEditors.XtraForm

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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmWelcome))
        Me.lblTop = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl2 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl3 = New DevExpress.XtraEditors.LabelControl()
        Me.butWatchVideo = New DevExpress.XtraEditors.SimpleButton()
        Me.butContinue = New DevExpress.XtraEditors.SimpleButton()
        Me.picSafeIcon = New System.Windows.Forms.PictureBox()
        Me.PictureBox2 = New System.Windows.Forms.PictureBox()
        Me.grpWelcome = New DevExpress.XtraEditors.GroupControl()
        Me.grpLogin = New DevExpress.XtraEditors.GroupControl()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl()
        Me.grpStarting = New DevExpress.XtraEditors.GroupControl()
        CType(Me.picSafeIcon, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grpWelcome, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpWelcome.SuspendLayout()
        CType(Me.grpLogin, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpLogin.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grpStarting, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpStarting.SuspendLayout()
        Me.SuspendLayout()
        '
        'lblTop
        '
        Me.lblTop.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!)
        Me.lblTop.Appearance.Options.UseFont = True
        Me.lblTop.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.lblTop.Location = New System.Drawing.Point(19, 31)
        Me.lblTop.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.lblTop.Name = "lblTop"
        Me.lblTop.Size = New System.Drawing.Size(362, 32)
        Me.lblTop.TabIndex = 0
        Me.lblTop.Text = "<<< TOP LINE GOES HERE >>>"
        '
        'LabelControl2
        '
        Me.LabelControl2.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!)
        Me.LabelControl2.Appearance.Options.UseFont = True
        Me.LabelControl2.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.LabelControl2.Location = New System.Drawing.Point(17, 31)
        Me.LabelControl2.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.LabelControl2.Name = "LabelControl2"
        Me.LabelControl2.Size = New System.Drawing.Size(373, 32)
        Me.LabelControl2.TabIndex = 1
        Me.LabelControl2.Text = "<<< Watch the video to find out what you can safe for the future, and do in the o" & _
            "ther details of this program here. It is explained to you in easy to understand " & _
            "terms. >>>"
        '
        'LabelControl3
        '
        Me.LabelControl3.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!)
        Me.LabelControl3.Appearance.Options.UseFont = True
        Me.LabelControl3.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.LabelControl3.Location = New System.Drawing.Point(92, 41)
        Me.LabelControl3.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.LabelControl3.Name = "LabelControl3"
        Me.LabelControl3.Size = New System.Drawing.Size(294, 32)
        Me.LabelControl3.TabIndex = 2
        Me.LabelControl3.Text = "<<< Check out the Get Going video here. >>>"
        '
        'butWatchVideo
        '
        Me.butWatchVideo.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.butWatchVideo.Location = New System.Drawing.Point(12, 542)
        Me.butWatchVideo.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.butWatchVideo.Name = "butWatchVideo"
        Me.butWatchVideo.Size = New System.Drawing.Size(282, 36)
        Me.butWatchVideo.TabIndex = 3
        Me.butWatchVideo.Text = "Watch Getting Started - Video"
        '
        'butContinue
        '
        Me.butContinue.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.butContinue.Location = New System.Drawing.Point(307, 542)
        Me.butContinue.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.butContinue.Name = "butContinue"
        Me.butContinue.Size = New System.Drawing.Size(87, 36)
        Me.butContinue.TabIndex = 4
        Me.butContinue.Text = "Continue"
        '
        'picSafeIcon
        '
        Me.picSafeIcon.Image = CType(resources.GetObject("picSafeIcon.Image"), System.Drawing.Image)
        Me.picSafeIcon.Location = New System.Drawing.Point(20, 31)
        Me.picSafeIcon.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.picSafeIcon.Name = "picSafeIcon"
        Me.picSafeIcon.Size = New System.Drawing.Size(61, 58)
        Me.picSafeIcon.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.picSafeIcon.TabIndex = 5
        Me.picSafeIcon.TabStop = False
        '
        'PictureBox2
        '
        Me.PictureBox2.Image = CType(resources.GetObject("PictureBox2.Image"), System.Drawing.Image)
        Me.PictureBox2.Location = New System.Drawing.Point(0, -1)
        Me.PictureBox2.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(406, 126)
        Me.PictureBox2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.PictureBox2.TabIndex = 6
        Me.PictureBox2.TabStop = False
        '
        'grpWelcome
        '
        Me.grpWelcome.Controls.Add(Me.lblTop)
        Me.grpWelcome.Location = New System.Drawing.Point(0, 119)
        Me.grpWelcome.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.grpWelcome.Name = "grpWelcome"
        Me.grpWelcome.Size = New System.Drawing.Size(406, 79)
        Me.grpWelcome.TabIndex = 7
        Me.grpWelcome.Text = "Welcome"
        '
        'grpLogin
        '
        Me.grpLogin.Controls.Add(Me.PictureBox1)
        Me.grpLogin.Controls.Add(Me.LabelControl1)
        Me.grpLogin.Controls.Add(Me.LabelControl2)
        Me.grpLogin.Location = New System.Drawing.Point(0, 197)
        Me.grpLogin.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.grpLogin.Name = "grpLogin"
        Me.grpLogin.Size = New System.Drawing.Size(406, 237)
        Me.grpLogin.TabIndex = 8
        Me.grpLogin.Text = "Login"
        '
        'PictureBox1
        '
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(31, 65)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(238, 133)
        Me.PictureBox1.TabIndex = 3
        Me.PictureBox1.TabStop = False
        '
        'LabelControl1
        '
        Me.LabelControl1.Location = New System.Drawing.Point(17, 205)
        Me.LabelControl1.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(294, 13)
        Me.LabelControl1.TabIndex = 2
        Me.LabelControl1.Text = "<<< Enter any user name, and the password ' pass ' to login. >>>"
        '
        'grpStarting
        '
        Me.grpStarting.Controls.Add(Me.picSafeIcon)
        Me.grpStarting.Controls.Add(Me.LabelControl3)
        Me.grpStarting.Location = New System.Drawing.Point(0, 433)
        Me.grpStarting.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.grpStarting.Name = "grpStarting"
        Me.grpStarting.Size = New System.Drawing.Size(406, 98)
        Me.grpStarting.TabIndex = 9
        Me.grpStarting.Text = "Starting"
        '
        'frmWelcome
        '
        Me.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!)
        Me.Appearance.Options.UseFont = True
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(406, 587)
        Me.ControlBox = False
        Me.Controls.Add(Me.grpStarting)
        Me.Controls.Add(Me.grpLogin)
        Me.Controls.Add(Me.grpWelcome)
        Me.Controls.Add(Me.PictureBox2)
        Me.Controls.Add(Me.butContinue)
        Me.Controls.Add(Me.butWatchVideo)
        Me.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.Name = "frmWelcome"
        Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Hide
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        CType(Me.picSafeIcon, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grpWelcome, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpWelcome.ResumeLayout(False)
        CType(Me.grpLogin, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpLogin.ResumeLayout(False)
        Me.grpLogin.PerformLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grpStarting, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpStarting.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents lblTop As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl3 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents butWatchVideo As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents butContinue As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents picSafeIcon As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox2 As System.Windows.Forms.PictureBox
    Friend WithEvents grpWelcome As DevExpress.XtraEditors.GroupControl
    Friend WithEvents grpLogin As DevExpress.XtraEditors.GroupControl
    Friend WithEvents grpStarting As DevExpress.XtraEditors.GroupControl
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
End Class
