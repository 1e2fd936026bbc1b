<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class RegistrationWizard
    Inherits DevExpress.XtraEditors.XtraUserControl
    Implements PimView.IView

    'UserControl overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso _components IsNot Nothing Then
                _components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private _components As System.ComponentModel.IContainer

    Friend WithEvents pnlWizardContainer As System.Windows.Forms.Panel
    Friend WithEvents wzRegistration As DevExpress.XtraWizard.WizardControl
    Friend WithEvents pageWelcome As DevExpress.XtraWizard.WelcomeWizardPage
    Friend WithEvents pageRegistration As DevExpress.XtraWizard.WizardPage
    Friend WithEvents pageComplete As DevExpress.XtraWizard.CompletionWizardPage
    Friend WithEvents txtSurname As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtFirstName As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtEmailAddress As DevExpress.XtraEditors.TextEdit
    Friend WithEvents lblEmailAddress As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblSurname As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblFirstName As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblAlternatePC As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtAlternatePC As DevExpress.XtraEditors.TextEdit
    Friend WithEvents ckMainUser As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents pageSettings As DevExpress.XtraWizard.WizardPage
    Friend WithEvents pageVideos As DevExpress.XtraWizard.WizardPage
    Friend WithEvents pageSupport As DevExpress.XtraWizard.WizardPage
    Friend WithEvents pageLogonOff As DevExpress.XtraWizard.WizardPage
    Friend WithEvents butLinkPrivacy As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents chkSendNewsletter As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents grpChangePassword As DevExpress.XtraEditors.GroupControl
    Friend WithEvents lblChangePassword As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtPasswordTwo As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtPasswordOne As DevExpress.XtraEditors.TextEdit
    Friend WithEvents grpRegistration As DevExpress.XtraEditors.GroupControl
    Friend WithEvents lblPrivacy As DevExpress.XtraEditors.LabelControl
    Friend WithEvents grpAppSettings As DevExpress.XtraEditors.GroupControl
    Friend WithEvents lblReminderDue As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ReminderDueTodaycolorEdit As DevExpress.XtraEditors.ColorEdit
    Friend WithEvents lblReminderOverdue As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ReminderOverdueColorEdit As DevExpress.XtraEditors.ColorEdit
    Friend WithEvents StartupAutomaticallyCheckEdit As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents lblLogonPicture As DevExpress.XtraEditors.LabelControl
    Friend WithEvents imgLogonPicture As DevExpress.XtraEditors.ImageEdit
    Friend WithEvents cboFontSize As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents cboSkin As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents lblFontSize As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblSkin As DevExpress.XtraEditors.LabelControl
    Friend WithEvents EnableAutoLogoffCheckEdit As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chkMenuPosition As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents AutoLogoutTimeSpinEdit As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents lblAutoLogoutTimeSpinEdit As DevExpress.XtraEditors.LabelControl
    Friend WithEvents grp As DevExpress.XtraEditors.GroupControl
    Friend WithEvents lblRestrictAccess As DevExpress.XtraEditors.LabelControl
    Friend WithEvents clbRestrictedAccess As DevExpress.XtraEditors.CheckedListBoxControl
    Friend WithEvents pageSettingsBackup As DevExpress.XtraWizard.WizardPage
    Friend WithEvents grpDataBackup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents beLiveDataFilePath As DevExpress.XtraEditors.ButtonEdit
    Friend WithEvents lblDatafilepath As DevExpress.XtraEditors.LabelControl
    Friend WithEvents chkAutoBackup As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents beBackupDataFilePath As DevExpress.XtraEditors.ButtonEdit
    Friend WithEvents lblBackupFilePath As DevExpress.XtraEditors.LabelControl
    Friend WithEvents grpBackupHelp As DevExpress.XtraEditors.GroupControl
    Friend WithEvents lblBackupHelp As DevExpress.XtraEditors.LabelControl
    Friend WithEvents btnVideoBackup As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents grpPenDrive As DevExpress.XtraEditors.GroupControl
    Friend WithEvents cboPenDrive As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents btnCopyToUSB As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblUSBDrive As DevExpress.XtraEditors.LabelControl
    Friend WithEvents grpReminderVideos As DevExpress.XtraEditors.GroupControl
    Friend WithEvents butVideoReminder As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents grpSettingsVideos As DevExpress.XtraEditors.GroupControl
    Friend WithEvents butVideoPassword As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents butVideoSettings As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents grpHealthVideos As DevExpress.XtraEditors.GroupControl
    Friend WithEvents butVideoMyHealth As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents grpAssetVideos As DevExpress.XtraEditors.GroupControl
    Friend WithEvents butVideoMyAssets As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents grpFinanceVideos As DevExpress.XtraEditors.GroupControl
    Friend WithEvents butVideoIncomeExpend As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents butVideoMyFinances As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents grpLifeVideos As DevExpress.XtraEditors.GroupControl
    Friend WithEvents butVideoMyGoals As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnVideoMyLife As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents grpInformationVideos As DevExpress.XtraEditors.GroupControl
    Friend WithEvents butVideoMyInformation As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents grpQuestions As DevExpress.XtraEditors.GroupControl
    Friend WithEvents butQuestions As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents lblQuestions As DevExpress.XtraEditors.LabelControl
    Friend WithEvents grpUsingHelp As DevExpress.XtraEditors.GroupControl
    Friend WithEvents lblUsingHelp As DevExpress.XtraEditors.LabelControl
    Friend WithEvents picHintsTipsButton As System.Windows.Forms.PictureBox
    Friend WithEvents picOnlineHelpButton As System.Windows.Forms.PictureBox
    Friend WithEvents grpExiting As DevExpress.XtraEditors.GroupControl
    Friend WithEvents lblExiting As DevExpress.XtraEditors.LabelControl
    Friend WithEvents grpLoggingOff As DevExpress.XtraEditors.GroupControl
    Friend WithEvents lblLogging As DevExpress.XtraEditors.LabelControl
    Friend WithEvents picExit As System.Windows.Forms.PictureBox
    Friend WithEvents lblAutoLogout As DevExpress.XtraEditors.LabelControl
    Friend WithEvents picLogoff As System.Windows.Forms.PictureBox
    Friend WithEvents butPurchase As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents LabelControl2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents dlgFolderLocation As System.Windows.Forms.FolderBrowserDialog
    Friend WithEvents errPassword As DevExpress.XtraEditors.DXErrorProvider.DXErrorProvider

    Private _securitySettingsRow As DataDictionary.SecurityData.SecuritySettingsRow
    Private _browserLink As DevExpress.XtraEditors.HyperLinkEdit
    Private _sideBarRestrictedHandler As SideBarRestrictedHandler
    Private _xmlData As DataDictionary.XMLData
    Private _dataFilePath As String
    Private _newStorePath As String

End Class
