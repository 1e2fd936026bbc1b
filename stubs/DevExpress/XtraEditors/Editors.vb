' Stand-in for the concrete editors of DevExpress.XtraEditors in the DevExpress WinForms controls
' (ComboBoxEdit, SpinEdit, ColorEdit, DateEdit, ImageEdit, CheckEdit, PictureEdit, HyperLinkEdit),
' each on the matching plain WinForms control.
Imports System.ComponentModel
Imports System.Drawing
Imports System.Windows.Forms
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraEditors.Repository

Namespace DevExpress.XtraEditors

    ''' <summary>A drop-down list; EditValue is the chosen item (or the typed text).</summary>
    Public Class ComboBoxEdit
        Inherits PopupBaseEdit

        Public Sub New()
            AddHandler Box.SelectedIndexChanged, AddressOf InnerTextChanged
        End Sub

        Protected Overrides Function CreateProperties() As RepositoryItem
            Return New RepositoryItemComboBox()
        End Function

        Protected Overrides Function CreateInner() As Control
            Return New ComboBox With {.DropDownStyle = ComboBoxStyle.DropDown}
        End Function

        Public Shadows ReadOnly Property Properties As RepositoryItemComboBox
            Get
                Return CType(MyBase.Properties, RepositoryItemComboBox)
            End Get
        End Property

        Private ReadOnly Property Box As ComboBox
            Get
                Return CType(Inner, ComboBox)
            End Get
        End Property

        Public Property SelectedIndex As Integer
            Get
                Return Box.SelectedIndex
            End Get
            Set(value As Integer)
                Box.SelectedIndex = value
            End Set
        End Property

        Public Property SelectedItem As Object
            Get
                Return Box.SelectedItem
            End Get
            Set(value As Object)
                EditValue = value
            End Set
        End Property

        Protected Overrides Function ShowsButton(button As EditorButton) As Boolean
            Return button.Kind <> ButtonPredefines.Combo
        End Function

        Protected Overrides Sub InnerTextChanged(sender As Object, e As EventArgs)
            If Box.SelectedIndex >= 0 AndAlso Box.Text = Box.GetItemText(Box.SelectedItem) Then
                SetValueFromUser(Box.SelectedItem)
            ElseIf Box.DropDownStyle <> ComboBoxStyle.DropDownList Then
                SetValueFromUser(Box.Text)
            End If
        End Sub

        Protected Overrides Sub ShowValue(value As Object)
            Dim index As Integer = IndexOfValue(value)
            If index >= 0 Then
                Box.SelectedIndex = index
            Else
                Box.SelectedIndex = -1
                If Box.DropDownStyle <> ComboBoxStyle.DropDownList Then Box.Text = Properties.DisplayFormat.Format(value)
            End If
        End Sub

        Private Function IndexOfValue(value As Object) As Integer
            If value Is Nothing OrElse IsDBNull(value) Then Return -1
            For i As Integer = 0 To Box.Items.Count - 1
                If Object.Equals(Box.Items(i), value) OrElse Convert.ToString(Box.Items(i)) = Convert.ToString(value) Then Return i
            Next
            Return -1
        End Function

        Friend Overrides Sub OnPropertiesChanged()
            MyBase.OnPropertiesChanged()
            Dim value As Object = EditValue
            Box.DropDownStyle = If(Properties.TextEditStyle = TextEditStyles.DisableTextEditor OrElse Properties.ReadOnly, ComboBoxStyle.DropDownList, ComboBoxStyle.DropDown)
            Box.MaxDropDownItems = Math.Max(1, Properties.DropDownRows)
            Box.BeginUpdate()
            Box.Items.Clear()
            For Each item As Object In Properties.Items
                Box.Items.Add(item)
            Next
            Box.EndUpdate()
            Box.SelectedIndex = IndexOfValue(value)
        End Sub
    End Class

    ''' <summary>A numeric up-down; EditValue and Value are one Decimal.</summary>
    Public Class SpinEdit
        Inherits ButtonEdit

        Public Sub New()
            AddHandler Spin.ValueChanged, Sub() SetValueFromUser(Spin.Value)
            EditValue = 0D
        End Sub

        Protected Overrides Function CreateProperties() As RepositoryItem
            Return New RepositoryItemSpinEdit()
        End Function

        Protected Overrides Function CreateInner() As Control
            Return New NumericUpDown With {.Minimum = Decimal.MinValue, .Maximum = Decimal.MaxValue}
        End Function

        Public Shadows ReadOnly Property Properties As RepositoryItemSpinEdit
            Get
                Return CType(MyBase.Properties, RepositoryItemSpinEdit)
            End Get
        End Property

        Private ReadOnly Property Spin As NumericUpDown
            Get
                Return CType(Inner, NumericUpDown)
            End Get
        End Property

        Public Property Value As Decimal
            Get
                If EditValue Is Nothing OrElse IsDBNull(EditValue) Then Return 0D
                Return Convert.ToDecimal(EditValue)
            End Get
            Set(value As Decimal)
                EditValue = value
            End Set
        End Property

        Protected Overrides Function ShowsButton(button As EditorButton) As Boolean
            Return button.Kind <> ButtonPredefines.Combo
        End Function

        Protected Overrides Sub ShowValue(value As Object)
            Dim number As Decimal = If(value Is Nothing OrElse IsDBNull(value), 0D, Convert.ToDecimal(value))
            Spin.Value = Math.Min(Spin.Maximum, Math.Max(Spin.Minimum, number))
        End Sub

        Friend Overrides Sub OnPropertiesChanged()
            MyBase.OnPropertiesChanged()
            Dim limited As Boolean = Properties.MinValue <> 0 OrElse Properties.MaxValue <> 0
            Spin.Minimum = If(limited, Properties.MinValue, Decimal.MinValue)
            Spin.Maximum = If(limited, Properties.MaxValue, Decimal.MaxValue)
            Dim digits As Integer = 0
            If Properties.IsFloatValue Then
                Dim mask As String = Properties.Mask.EditMask
                ' Only the mask's last character is read, as the number of decimal places, with 2
                ' when it is not a digit. So "n3" gives 3 places but "n10" gives 0. A DevExpress
                ' numeric mask is read whole, as a .NET numeric format.
                digits = If(mask.Length > 1 AndAlso Char.IsDigit(mask(mask.Length - 1)), CInt(Val(mask.Substring(mask.Length - 1))), 2)
            End If
            Spin.DecimalPlaces = digits
            Spin.ReadOnly = Properties.ReadOnly
        End Sub
    End Class

    ''' <summary>A colour chooser: shows the colour, its button opens the colour dialog.</summary>
    Public Class ColorEdit
        Inherits PopupBaseEdit

        Public Sub New()
            AddHandler Inner.Click, Sub() ChooseColor()
            EditValue = Drawing.Color.Empty
        End Sub

        Protected Overrides Function CreateProperties() As RepositoryItem
            Return New RepositoryItemColorEdit()
        End Function

        Protected Overrides Function CreateInner() As Control
            Return New Label With {.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle, .TextAlign = ContentAlignment.MiddleLeft}
        End Function

        Public Property Color As Color
            Get
                Return If(TypeOf EditValue Is Color, CType(EditValue, Color), Drawing.Color.Empty)
            End Get
            Set(value As Color)
                EditValue = value
            End Set
        End Property

        Protected Overrides Sub ShowValue(value As Object)
            Dim c As Color = If(TypeOf value Is Color, CType(value, Color), Drawing.Color.Empty)
            Inner.BackColor = If(c.IsEmpty OrElse c.A < 255, SystemColors.Window, c)
            Inner.ForeColor = If(c.GetBrightness() < 0.5 AndAlso Not c.IsEmpty, Drawing.Color.White, Drawing.Color.Black)
            Inner.Text = If(c.IsEmpty, "", c.Name)
        End Sub

        ''' <summary>
        ''' The Combo button opens the WinForms colour dialog, and so does a click on the shown
        ''' colour. DevExpress instead drops down its own palette of custom, web and system colours.
        ''' </summary>
        Protected Overrides Sub OnButtonClick(e As ButtonPressedEventArgs)
            If e.Button.Kind = ButtonPredefines.Combo Then ChooseColor() Else MyBase.OnButtonClick(e)
        End Sub

        Private Sub ChooseColor()
            If Properties.ReadOnly Then Return
            Using dialog As New ColorDialog With {.Color = Color}
                If dialog.ShowDialog(FindForm()) = DialogResult.OK Then Color = dialog.Color
            End Using
        End Sub
    End Class

    ''' <summary>A date chooser; EditValue and DateTime are one date.</summary>
    Public Class DateEdit
        Inherits PopupBaseEdit

        Public Sub New()
            AddHandler Picker.ValueChanged, Sub() SetValueFromUser(Picker.Value)
        End Sub

        Protected Overrides Function CreateProperties() As RepositoryItem
            Return New RepositoryItemDateEdit()
        End Function

        Protected Overrides Function CreateInner() As Control
            Return New DateTimePicker With {.Format = DateTimePickerFormat.Short}
        End Function

        Private ReadOnly Property Picker As DateTimePicker
            Get
                Return CType(Inner, DateTimePicker)
            End Get
        End Property

        Public Property DateTime As Date
            Get
                Return If(TypeOf EditValue Is Date, CDate(EditValue), Date.MinValue)
            End Get
            Set(value As Date)
                EditValue = value
            End Set
        End Property

        Protected Overrides Function ShowsButton(button As EditorButton) As Boolean
            Return button.Kind <> ButtonPredefines.Combo
        End Function

        Protected Overrides Sub ShowValue(value As Object)
            ' A null or DBNull value leaves the picker on its last date. A DevExpress DateEdit
            ' shows empty text for such a value.
            If TypeOf value Is Date Then Picker.Value = CDate(value)
        End Sub
    End Class

    ''' <summary>A picture with a button that loads one from a file.</summary>
    Public Class ImageEdit
        Inherits PopupBaseEdit

        Protected Overrides Function CreateProperties() As RepositoryItem
            Return New RepositoryItemImageEdit()
        End Function

        Protected Overrides Function CreateInner() As Control
            Return New PictureBox With {.SizeMode = PictureBoxSizeMode.Zoom}
        End Function

        Public Shadows ReadOnly Property Properties As RepositoryItemImageEdit
            Get
                Return CType(MyBase.Properties, RepositoryItemImageEdit)
            End Get
        End Property

        Public Property Image As Image
            Get
                Return TryCast(EditValue, Image)
            End Get
            Set(value As Image)
                EditValue = value
            End Set
        End Property

        Protected Overrides Sub ShowValue(value As Object)
            CType(Inner, PictureBox).Image = TryCast(value, Image)
        End Sub

        Protected Overrides Sub OnButtonClick(e As ButtonPressedEventArgs)
            ' The Combo button opens the file dialog at once. DevExpress drops down a popup that
            ' shows the picture with Load and Save buttons.
            If e.Button.Kind <> ButtonPredefines.Combo Then MyBase.OnButtonClick(e) : Return
            LoadImageFromFile()
        End Sub
    End Class

    ''' <summary>A check box; EditValue is its Boolean.</summary>
    Public Class CheckEdit
        Inherits BaseEdit

        Public Event CheckedChanged As EventHandler

        Public Sub New()
            AddHandler Box.CheckedChanged, Sub(s, e)
                                               SetValueFromUser(Box.Checked)
                                               RaiseEvent CheckedChanged(Me, e)
                                           End Sub
            EditValue = False
            OnPropertiesChanged()
        End Sub

        Protected Overrides Function CreateProperties() As RepositoryItem
            Return New RepositoryItemCheckEdit()
        End Function

        Protected Overrides Function CreateInner() As Control
            Return New CheckBox()
        End Function

        Public Shadows ReadOnly Property Properties As RepositoryItemCheckEdit
            Get
                Return CType(MyBase.Properties, RepositoryItemCheckEdit)
            End Get
        End Property

        Private ReadOnly Property Box As CheckBox
            Get
                Return CType(Inner, CheckBox)
            End Get
        End Property

        Public Property Checked As Boolean
            Get
                Return Box.Checked
            End Get
            Set(value As Boolean)
                EditValue = value
            End Set
        End Property

        Protected Overrides Sub ShowValue(value As Object)
            Box.Checked = value IsNot Nothing AndAlso Not IsDBNull(value) AndAlso Convert.ToBoolean(value)
        End Sub

        Friend Overrides Sub OnPropertiesChanged()
            MyBase.OnPropertiesChanged()
            Box.Text = Properties.Caption
            Box.AutoCheck = Not Properties.ReadOnly
        End Sub
    End Class

    ''' <summary>
    ''' A picture: EditValue is the Image (byte arrays are read as images). While empty it shows
    ''' Properties.NullText; its context menu (Properties.ShowMenu) loads or clears the picture.
    ''' </summary>
    Public Class PictureEdit
        Inherits BaseEdit

        Public Event ImageChanged As EventHandler

        Public Sub New()
            AddHandler Picture.Paint, AddressOf PaintNullText
            AddHandler Picture.Resize, Sub() FitImage()
            OnPropertiesChanged()
        End Sub

        Protected Overrides Function CreateProperties() As RepositoryItem
            Return New RepositoryItemPictureEdit()
        End Function

        Protected Overrides Function CreateInner() As Control
            Return New PictureBox()
        End Function

        Public Shadows ReadOnly Property Properties As RepositoryItemPictureEdit
            Get
                Return CType(MyBase.Properties, RepositoryItemPictureEdit)
            End Get
        End Property

        Private ReadOnly Property Picture As PictureBox
            Get
                Return CType(Inner, PictureBox)
            End Get
        End Property

        Public Property Image As Image
            Get
                Return Picture.Image
            End Get
            Set(value As Image)
                EditValue = value
            End Set
        End Property

        Protected Overrides Sub ShowValue(value As Object)
            Dim bytes As Byte() = TryCast(value, Byte())
            If bytes IsNot Nothing Then
                Picture.Image = Image.FromStream(New IO.MemoryStream(bytes))
            Else
                Picture.Image = TryCast(value, Image)
            End If
            FitImage()
            Picture.Invalidate()
            RaiseEvent ImageChanged(Me, EventArgs.Empty)
        End Sub

        ''' <summary>Squeeze shrinks a picture larger than the box and centres a smaller one.</summary>
        Private Sub FitImage()
            Dim img As Image = Picture.Image
            If img IsNot Nothing AndAlso Properties.SizeMode = PictureSizeMode.Squeeze AndAlso
               (img.Width > Picture.ClientSize.Width OrElse img.Height > Picture.ClientSize.Height) Then
                Picture.SizeMode = PictureBoxSizeMode.Zoom
            Else
                Picture.SizeMode = PictureBoxSizeMode.CenterImage
            End If
        End Sub

        Private Sub PaintNullText(sender As Object, e As PaintEventArgs)
            If Picture.Image IsNot Nothing OrElse Properties.NullText.Length = 0 Then Return
            TextRenderer.DrawText(e.Graphics, Properties.NullText, Font, Picture.ClientRectangle, SystemColors.GrayText,
                                  TextFormatFlags.HorizontalCenter Or TextFormatFlags.VerticalCenter Or TextFormatFlags.WordBreak)
        End Sub

        Friend Overrides Sub OnPropertiesChanged()
            MyBase.OnPropertiesChanged()
            Picture.BorderStyle = If(Properties.BorderStyle = BorderStyles.NoBorder, System.Windows.Forms.BorderStyle.None, System.Windows.Forms.BorderStyle.FixedSingle)
            If Properties.ShowMenu AndAlso Not Properties.ReadOnly Then
                ' This menu has only Load and Clear. The DevExpress PictureEdit menu also offers
                ' Cut, Copy, Paste and Save.
                Dim menu As New ContextMenuStrip()
                menu.Items.Add("Load...", Nothing, Sub() LoadImageFromFile())
                menu.Items.Add("Clear", Nothing, Sub() EditValue = Nothing)
                Picture.ContextMenuStrip = menu
            Else
                Picture.ContextMenuStrip = Nothing
            End If
            FitImage()
            Picture.Invalidate()
        End Sub
    End Class

    ''' <summary>
    ''' A link: EditValue (or Text) is the address, shown as Properties.Caption when one is set;
    ''' clicking it or ShowBrowser opens the address with the system's default handler (xdg-open off Windows).
    ''' </summary>
    Public Class HyperLinkEdit
        Inherits BaseEdit

        ''' <summary>Raised before the address opens; the handler may change e.EditValue or set Handled.</summary>
        Public Event OpenLink(sender As Object, e As OpenLinkEventArgs)

        Public Sub New()
            AddHandler Link.LinkClicked, Sub() ShowBrowser()
        End Sub

        Protected Overrides Function CreateProperties() As RepositoryItem
            Return New RepositoryItemHyperLinkEdit()
        End Function

        Protected Overrides Function CreateInner() As Control
            Return New LinkLabel With {.TextAlign = ContentAlignment.MiddleLeft}
        End Function

        Public Shadows ReadOnly Property Properties As RepositoryItemHyperLinkEdit
            Get
                Return CType(MyBase.Properties, RepositoryItemHyperLinkEdit)
            End Get
        End Property

        Private ReadOnly Property Link As LinkLabel
            Get
                Return CType(Inner, LinkLabel)
            End Get
        End Property

        Public Overrides Property Text As String
            Get
                Return If(EditValue Is Nothing, "", Convert.ToString(EditValue))
            End Get
            Set(value As String)
                EditValue = value
            End Set
        End Property

        Protected Overrides Sub ShowValue(value As Object)
            Link.Text = If(Properties.Caption.Length > 0, Properties.Caption, Convert.ToString(value))
        End Sub

        Friend Overrides Sub OnPropertiesChanged()
            MyBase.OnPropertiesChanged()
            ShowValue(EditValue)
        End Sub

        Public Sub ShowBrowser()
            ShowBrowser(EditValue)
        End Sub

        Public Sub ShowBrowser(link As Object)
            Dim e As New OpenLinkEventArgs(link)
            RaiseEvent OpenLink(Me, e)
            Dim target As String = Convert.ToString(e.EditValue)
            If e.Handled OrElse String.IsNullOrEmpty(target) Then Return
            If Environment.OSVersion.Platform = PlatformID.Win32NT Then
                Process.Start(New ProcessStartInfo(target) With {.UseShellExecute = True})
            Else
                ' Mono's shell execute finds the desktop's opener for an address or folder but does not run it;
                ' a folder's Windows separators (which MONO_IOMAP maps for the program) go as the desktop's.
                Process.Start(New ProcessStartInfo("xdg-open", """" & target.Replace("\"c, "/"c) & """") With {.UseShellExecute = False})
            End If
        End Sub
    End Class

End Namespace
