Partial Class RegistrationWizard
    Inherits DevExpress.XtraEditors.XtraUserControl

    Friend WithEvents _restrictAccessLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _restrictedAccessList As DevExpress.XtraEditors.CheckedListBoxControl
    Friend WithEvents _settingsBackupPage As DevExpress.XtraWizard.WizardPage
    Friend WithEvents _dataBackupGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents _liveDataFilePathEdit As DevExpress.XtraEditors.ButtonEdit
    Friend WithEvents _dataFilePathLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _autoBackupCheck As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents _backupDataFilePathEdit As DevExpress.XtraEditors.ButtonEdit
    Friend WithEvents _backupFilePathLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _backupHelpGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents _backupHelpLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _videoBackupButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents _penDriveGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents _penDriveCombo As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents _copyToUsbButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents _penDriveLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _usbDriveLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _reminderVideosGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents _reminderVideoButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents _settingsVideosGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents _passwordVideoButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents _settingsVideoButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents _healthVideosGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents _healthVideoButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents _assetVideosGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents _assetVideoButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents _financeVideosGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents _incomeExpendVideoButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents _financeVideoButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents _lifeVideosGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents _goalsVideoButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents _lifeVideoButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents _informationVideosGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents _informationVideoButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents _questionsGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents _questionsButton As DevExpress.XtraEditors.SimpleButton
End Class
