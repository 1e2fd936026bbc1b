' Stand-in for the tool-tip and shortcut objects of DevExpress.Utils in the DevExpress WinForms
' controls: a rich tool tip is shown as the plain WinForms tool tip of its lines.
Imports System.Windows.Forms

Namespace DevExpress.Utils

    Public Class KeyShortcut
        Public Sub New(key As Keys)
            Me.Key = key
        End Sub

        Public ReadOnly Property Key As Keys
    End Class

    Public MustInherit Class BaseToolTipItem
        Public Property Text As String = ""
    End Class

    Public Class ToolTipTitleItem
        Inherits BaseToolTipItem
    End Class

    Public Class ToolTipItem
        Inherits BaseToolTipItem
        Public Property LeftIndent As Integer
    End Class

    Public Class SuperToolTip
        Public ReadOnly Property Items As New List(Of BaseToolTipItem)

        ''' <summary>The lines of the tip, one per item.</summary>
        Public Overrides Function ToString() As String
            Return String.Join(Environment.NewLine, Items.Select(Function(i) i.Text))
        End Function
    End Class

    ''' <summary>The one WinForms tool tip that shows the ToolTip/SuperTip texts of all stand-in controls.</summary>
    Friend Module ToolTips
        Private ReadOnly Tip As New ToolTip()

        Friend Sub SetTip(ctl As Control, text As String)
            Tip.SetToolTip(ctl, text)
            For Each child As Control In ctl.Controls
                Tip.SetToolTip(child, text)
            Next
        End Sub
    End Module

End Namespace
