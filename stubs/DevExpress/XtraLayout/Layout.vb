' Stand-in for DevExpress.XtraLayout of the DevExpress WinForms controls: the layout items a card
' template is made of (kept as set by the designer).
Imports System.Drawing

Namespace DevExpress.XtraLayout

    Public Class BaseLayoutItem
        Inherits System.ComponentModel.Component

        Public Property Name As String = ""
        Public Property Text As String = ""
        ''' <summary>
        ''' Location and Size are only stored here; the card view reads just Location.Y, to order
        ''' its fields.
        ''' </summary>
        Public Property Location As Point
        Public Property Size As Size
        Public Property Padding As Utils.Padding
        Public Property Spacing As Utils.Padding
        Public Property TextLocation As DevExpress.Utils.Locations
        Public Property TextSize As Size
        Public Property TextToControlDistance As Integer
        Public Property CustomizationFormText As String = ""
    End Class

End Namespace

Namespace DevExpress.XtraLayout.Utils

    Public Structure Padding
        Public Sub New(left As Integer, right As Integer, top As Integer, bottom As Integer)
            Me.Left = left
            Me.Right = right
            Me.Top = top
            Me.Bottom = bottom
        End Sub

        Public Property Left As Integer
        Public Property Right As Integer
        Public Property Top As Integer
        Public Property Bottom As Integer
    End Structure

End Namespace
