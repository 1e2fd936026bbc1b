Imports System.IO
Imports DevExpress.Skins
Imports DevExpress.UserSkins
Imports Framework
Imports DataDictionary
Imports Licensing
Imports UserInterface.PimCommon
Imports UserInterface.UserStorage

Namespace My
Partial Friend Class MyApplication

    Private _UserData As UserData
    ''' <summary>
    ''' Supplies the font that PostFonts and GetStyleController apply, and GetUserData hands back
    ''' this same reference.
    ''' </summary>
    Private _styleController As DevExpress.XtraEditors.StyleController

    ''' <summary>
    ''' Starts as True, and within this class only SetIsEvaluation changes it.
    ''' </summary>
    Private _isEvaluation As Boolean = True

    ' Database Path 
    '------------------  
    Private _isRemovableDatabase As Boolean

    ' Keep User Preferences to be personalized 
    '------------------------------------------  
    Private _saveUserSettings As Boolean

    Private _mainForm As UserInterface.frmMain

    Private _renewalForced As Boolean

    Private _isTrialExpired As Boolean

    Protected Friend _isFirstRun As Boolean

    Private _registrationServerProblem As Boolean

    Public Function GetRenewalForced() As Boolean
        Return Me._renewalForced
    End Function

    Public Function GetMainForm() As UserInterface.frmMain
        Return Me._mainForm
    End Function

    Public Sub SetMainForm(ByVal value As UserInterface.frmMain)
        Me._mainForm = value
    End Sub

    Public Function GetShouldSaveOnExit() As Boolean
        Return Me._saveUserSettings
    End Function

    Public Sub SetShouldSaveOnExit(ByVal value As Boolean)
        Me._saveUserSettings = value
    End Sub

    Public Function GetUserData() As UserData
        Return Me._UserData
    End Function

    Public Function GetIsRunningFromRemovableDrive() As Boolean
        Return Me._isRemovableDatabase
    End Function

    Public Function GetIsTrialExpired() As Boolean
        Return Me._isTrialExpired
    End Function

    Public Function GetIsEvaluation() As Boolean
        Return Me._isEvaluation
    End Function

    Public Sub SetIsEvaluation(ByVal value As Boolean)
        Me._isEvaluation = value
    End Sub

    Public Function HasUserPin() As Boolean
        ' The result is True as soon as the settings row of the shared SecurityInfo instance holds
        ' any PIN value.
        Return Not SecurityInfo.Instance().SettingsRow.IsUserPinNull()
    End Function

    ''' <summary>The registration is current until its RegisteredToDate has passed.</summary>
    Public Function IsRegistrationCurrent() As Boolean
        ' Because the test is >=, the registration still counts as current on the RegisteredToDate
        ' day itself: a date of today gives True, a date of yesterday gives False.
        Return SecurityInfo.Instance().SettingsRow.RegisteredToDate >= Today
    End Function

    Public Function HasRegistrationServerProblem() As Boolean
        Return Me._registrationServerProblem
    End Function

    Public Sub SetRegistrationServerProblem(ByVal value As Boolean)
        Me._registrationServerProblem = value
    End Sub

    ''' <summary>Opens a folder in the system's file manager.</summary>
    Public Sub OpenDataFolder(ByVal folder As String)
        ' The folder path is given to a new HyperLinkEdit whose ShowBrowser passes it on to be
        ' opened.
        Call New DevExpress.XtraEditors.HyperLinkEdit().ShowBrowser(folder)
    End Sub

    ''' <summary>Gives a form the user's font.</summary>
    Public Sub PostFonts(ByVal form As Form)
        ' The font is read at call time, so calling this again after the user's font changes
        ' updates the form.
        form.Font = Me.GetUserData().Font
    End Sub

    Public Function GetStyleController() As DevExpress.XtraEditors.StyleController
        If Me._styleController Is Nothing Then
            Me._styleController = New DevExpress.XtraEditors.StyleController()
        End If
        ' The font is set again on every call, not only when the controller is created, so each
        ' caller gets the user's current font.
        Me._styleController.Appearance.Font = Me.GetUserData().Font
        Me._styleController.Appearance.Options.UseFont = True
        Return Me._styleController
    End Function

    Public Sub ApplySkin(skinName As String)
        Try
            ' UserLookAndFeel.Default is global, so this skin applies to every control that
            ' follows the default look and feel.
            Dim lafCurrent As DevExpress.LookAndFeel.UserLookAndFeel = DevExpress.LookAndFeel.UserLookAndFeel.Default
            lafCurrent.UseWindowsXPTheme = False
            lafCurrent.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Skin
            lafCurrent.SkinName = skinName
            lafCurrent.ParentLookAndFeel = lafCurrent
            lafCurrent.UseDefaultLookAndFeel = True
        Catch ex As Exception
            ' The message text comes from the string lookup with the skin name as its format
            ' argument, and the original exception is kept as the inner exception.
            Throw New Exception(String.Format(StringLookup.IPLContent(884), skinName), ex)
        End Try
    End Sub

End Class
End Namespace
