' Stand-in for DevExpress.XtraEditors.Controls of the DevExpress WinForms controls: the enums,
' embedded editor buttons, list items and event arguments the editors use.
Imports System.ComponentModel
Imports System.Drawing
Imports System.Windows.Forms
Imports DevExpress.Utils

Namespace DevExpress.XtraEditors.Controls

    Public Enum BorderStyles
        [Default]
        NoBorder
        Simple
        HotFlat
    End Enum

    ''' <summary>
    ''' Only five of the DevExpress button kinds exist here. Code that uses others, such as OK, Plus
    ''' or Delete, will not compile against this stub.
    ''' </summary>
    Public Enum ButtonPredefines
        Ellipsis
        Close
        Right
        Combo
        Glyph
    End Enum

    ''' <summary>
    ''' DevExpress also has Stretch, Zoom and other picture size modes. Only Clip and Squeeze exist
    ''' here.
    ''' </summary>
    Public Enum PictureSizeMode
        Clip
        Squeeze
    End Enum

    Public Enum PictureStoreMode
        [Default]
        Image
    End Enum

    Public Enum TextEditStyles
        Standard
        DisableTextEditor
    End Enum

    ''' <summary>A button embedded in a ButtonEdit (and the editors built on it).</summary>
    Public Class EditorButton
        Private _visible As Boolean = True
        Private _enabled As Boolean = True

        Friend Event Changed As EventHandler

        Public Sub New()
            Me.New(ButtonPredefines.Ellipsis)
        End Sub

        Public Sub New(kind As ButtonPredefines)
            Me.Kind = kind
        End Sub

        Public Sub New(kind As ButtonPredefines, caption As String, width As Integer, enabled As Boolean, visible As Boolean, isLeft As Boolean,
                       imageLocation As ImageLocation, image As Image, shortcut As KeyShortcut, appearance As AppearanceObject,
                       toolTip As String, tag As Object, superTip As SuperToolTip, enableImageTransparency As Boolean)
            ' This stub drops isLeft, imageLocation, shortcut, appearance and
            ' enableImageTransparency, which the DevExpress constructor keeps as button
            ' properties. superTip is used only as tooltip text, through its ToString, and only
            ' when toolTip is empty.
            Me.Kind = kind
            Me.Caption = caption
            Me.Width = width
            _enabled = enabled
            _visible = visible
            Me.Image = image
            Me.ToolTip = If(String.IsNullOrEmpty(toolTip) AndAlso superTip IsNot Nothing, superTip.ToString(), toolTip)
            Me.Tag = tag
        End Sub

        Public Property Kind As ButtonPredefines
        Public Property Caption As String = ""
        Public Property Width As Integer = -1
        Public Property Image As Image
        Public Property ToolTip As String = ""
        Public Property Tag As Object

        Public Property Visible As Boolean
            Get
                Return _visible
            End Get
            Set(value As Boolean)
                _visible = value
                RaiseEvent Changed(Me, EventArgs.Empty)
            End Set
        End Property

        Public Property Enabled As Boolean
            Get
                Return _enabled
            End Get
            Set(value As Boolean)
                _enabled = value
                RaiseEvent Changed(Me, EventArgs.Empty)
            End Set
        End Property

        ''' <summary>What the button shows: its caption, else a sign for its kind.</summary>
        Friend Function DisplayText() As String
            ' The stub draws buttons as these text signs, where DevExpress paints a glyph image
            ' for each predefined kind. A Glyph button that has an image shows no text here.
            If Not String.IsNullOrEmpty(Caption) Then Return Caption
            Select Case Kind
                Case ButtonPredefines.Close : Return "x"
                Case ButtonPredefines.Combo : Return "v"
                Case ButtonPredefines.Right : Return ">"
                Case ButtonPredefines.Glyph : Return If(Image Is Nothing, "...", "")
                Case Else : Return "..."
            End Select
        End Function
    End Class

    Public Class EditorButtonCollection
        Inherits ObjectModel.Collection(Of EditorButton)

        Friend Event Changed As EventHandler

        Public Sub AddRange(buttons As EditorButton())
            For Each b As EditorButton In buttons
                Add(b)
            Next
        End Sub

        Private Sub OnButtonChanged(sender As Object, e As EventArgs)
            RaiseEvent Changed(Me, EventArgs.Empty)
        End Sub

        Protected Overrides Sub InsertItem(index As Integer, item As EditorButton)
            MyBase.InsertItem(index, item)
            AddHandler item.Changed, AddressOf OnButtonChanged
            OnButtonChanged(Me, EventArgs.Empty)
        End Sub

        Protected Overrides Sub RemoveItem(index As Integer)
            RemoveHandler Me(index).Changed, AddressOf OnButtonChanged
            MyBase.RemoveItem(index)
            OnButtonChanged(Me, EventArgs.Empty)
        End Sub

        Protected Overrides Sub ClearItems()
            For Each b As EditorButton In Me
                RemoveHandler b.Changed, AddressOf OnButtonChanged
            Next
            MyBase.ClearItems()
            OnButtonChanged(Me, EventArgs.Empty)
        End Sub
    End Class

    ''' <summary>The items of a combo box; the owning editor shows them.</summary>
    Public Class ComboBoxItemCollection
        Inherits ObjectModel.Collection(Of Object)

        Friend Event Changed As EventHandler

        Public Sub AddRange(items As ICollection)
            For Each item As Object In items
                MyBase.InsertItem(Count, item)
            Next
            RaiseEvent Changed(Me, EventArgs.Empty)
        End Sub

        Protected Overrides Sub InsertItem(index As Integer, item As Object)
            MyBase.InsertItem(index, item)
            RaiseEvent Changed(Me, EventArgs.Empty)
        End Sub

        Protected Overrides Sub RemoveItem(index As Integer)
            MyBase.RemoveItem(index)
            RaiseEvent Changed(Me, EventArgs.Empty)
        End Sub

        Protected Overrides Sub SetItem(index As Integer, item As Object)
            MyBase.SetItem(index, item)
            RaiseEvent Changed(Me, EventArgs.Empty)
        End Sub

        Protected Overrides Sub ClearItems()
            MyBase.ClearItems()
            RaiseEvent Changed(Me, EventArgs.Empty)
        End Sub
    End Class

    ''' <summary>An item of a CheckedListBoxControl: its value and whether it is checked.</summary>
    Public Class CheckedListBoxItem
        Public Sub New(value As Object, isChecked As Boolean)
            Me.Value = value
            CheckState = If(isChecked, CheckState.Checked, CheckState.Unchecked)
        End Sub

        Public Property Value As Object
        Public Property CheckState As CheckState

        Public Overrides Function ToString() As String
            Return Convert.ToString(Value)
        End Function
    End Class

    Public Class ButtonPressedEventArgs
        Inherits EventArgs

        Public Sub New(button As EditorButton)
            Me.Button = button
        End Sub

        Public ReadOnly Property Button As EditorButton
    End Class

    Public Class CloseUpEventArgs
        Inherits EventArgs

        Public Sub New(value As Object, acceptValue As Boolean)
            Me.Value = value
            Me.AcceptValue = acceptValue
        End Sub

        Public Property Value As Object
        Public Property AcceptValue As Boolean
    End Class

    Public Class OpenLinkEventArgs
        Inherits EventArgs

        Public Sub New(editValue As Object)
            Me.EditValue = editValue
        End Sub

        Public Property EditValue As Object
        Public Property Handled As Boolean
    End Class

End Namespace

Namespace DevExpress.XtraEditors.Controls

    ''' <summary>The items of a CheckedListBoxControl, kept in step with the WinForms list it shows.</summary>
    Public Class CheckedListBoxItemCollection
        Inherits ObjectModel.Collection(Of CheckedListBoxItem)

        Private ReadOnly _owner As CheckedListBox

        Friend Sub New(owner As CheckedListBox)
            _owner = owner
        End Sub

        Public Overloads Sub Add(value As Object, isChecked As Boolean)
            Add(New CheckedListBoxItem(value, isChecked))
        End Sub

        Protected Overrides Sub InsertItem(index As Integer, item As CheckedListBoxItem)
            MyBase.InsertItem(index, item)
            _owner.Items.Insert(index, item)
            _owner.SetItemCheckState(index, item.CheckState)
        End Sub

        Protected Overrides Sub RemoveItem(index As Integer)
            MyBase.RemoveItem(index)
            _owner.Items.RemoveAt(index)
        End Sub

        Protected Overrides Sub ClearItems()
            MyBase.ClearItems()
            _owner.Items.Clear()
        End Sub
    End Class

End Namespace
