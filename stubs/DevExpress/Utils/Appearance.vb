' Stand-in for the appearance objects of DevExpress.Utils in the DevExpress WinForms controls: font,
' colours and text options a control or a part of it is drawn with; owners apply them to their
' WinForms controls when they change.
Imports System.Drawing
Imports System.Windows.Forms

Namespace DevExpress.Utils

    Public Enum HorzAlignment
        [Default]
        Near
        Center
        Far
    End Enum

    Public Enum VertAlignment
        [Default]
        Top
        Center
        Bottom
    End Enum

    Public Enum WordWrap
        [Default]
        Wrap
        NoWrap
    End Enum

    Public Enum Trimming
        [Default]
        Word
    End Enum

    Public Enum DefaultBoolean
        [True]
        [False]
        [Default]
    End Enum

    Public Enum Locations
        [Default]
        Left
    End Enum

    Public Enum GroupElementLocation
        [Default]
        AfterText
    End Enum

    Public Class AppearanceOptions
        Public Property UseFont As Boolean
        Public Property UseBackColor As Boolean
        Public Property UseForeColor As Boolean
        Public Property UseTextOptions As Boolean
        Public Property UseImage As Boolean
    End Class

    Public Class TextOptions
        Private ReadOnly _owner As AppearanceObject
        Private _h As HorzAlignment, _v As VertAlignment, _wrap As WordWrap, _trim As Trimming

        Friend Sub New(owner As AppearanceObject)
            _owner = owner
        End Sub

        Public Property HAlignment As HorzAlignment
            Get
                Return _h
            End Get
            Set(value As HorzAlignment)
                _h = value : _owner.OnChanged()
            End Set
        End Property

        Public Property VAlignment As VertAlignment
            Get
                Return _v
            End Get
            Set(value As VertAlignment)
                _v = value : _owner.OnChanged()
            End Set
        End Property

        Public Property WordWrap As WordWrap
            Get
                Return _wrap
            End Get
            Set(value As WordWrap)
                _wrap = value : _owner.OnChanged()
            End Set
        End Property

        Public Property Trimming As Trimming
            Get
                Return _trim
            End Get
            Set(value As Trimming)
                _trim = value : _owner.OnChanged()
            End Set
        End Property

        ''' <summary>The WinForms alignment of these options (top-left when nothing is set).</summary>
        Friend Function ContentAlignment() As ContentAlignment
            Dim col As Integer = If(_h = HorzAlignment.Center, 1, If(_h = HorzAlignment.Far, 2, 0))
            Dim row As Integer = If(_v = VertAlignment.Center, 1, If(_v = VertAlignment.Bottom, 2, 0))
            Return CType(1 << (row * 4 + col), ContentAlignment)
        End Function
    End Class

    Public Class AppearanceObject
        Private _font As Font
        Private _foreColor, _backColor, _backColor2 As Color
        Private ReadOnly _options As New AppearanceOptions()
        Private ReadOnly _textOptions As TextOptions

        ''' <summary>Raised when a font, colour or text option is set; owners apply the appearance.</summary>
        Public Event Changed As EventHandler

        Public Sub New()
            Me.New("")
        End Sub

        Public Sub New(name As String)
            Me.Name = name
            _textOptions = New TextOptions(Me)
        End Sub

        Public ReadOnly Property Name As String

        Public Property Font As Font
            Get
                Return _font
            End Get
            Set(value As Font)
                _font = value : OnChanged()
            End Set
        End Property

        Public Property ForeColor As Color
            Get
                Return _foreColor
            End Get
            Set(value As Color)
                _foreColor = value : OnChanged()
            End Set
        End Property

        Public Property BackColor As Color
            Get
                Return _backColor
            End Get
            Set(value As Color)
                _backColor = value : OnChanged()
            End Set
        End Property

        ''' <summary>
        ''' BackColor2 is only stored, and nothing in this stub draws it, while DevExpress uses it
        ''' as the second colour of a gradient background.
        ''' </summary>
        Public Property BackColor2 As Color
            Get
                Return _backColor2
            End Get
            Set(value As Color)
                _backColor2 = value : OnChanged()
            End Set
        End Property

        Public ReadOnly Property Options As AppearanceOptions
            Get
                Return _options
            End Get
        End Property

        Public ReadOnly Property TextOptions As TextOptions
            Get
                Return _textOptions
            End Get
        End Property

        Friend Sub OnChanged()
            RaiseEvent Changed(Me, EventArgs.Empty)
        End Sub

        ''' <summary>Puts the font and the colours that were set onto a WinForms control.</summary>
        Friend Sub ApplyTo(ctl As Control)
            ' Options is never read here, so a font or colour that has been set is applied whether
            ' or not its Use flag is on. DevExpress uses an appearance property only when the
            ' matching Use option is true. Text options are not put on the control either.
            If _font IsNot Nothing Then ctl.Font = _font
            If Not _foreColor.IsEmpty Then ctl.ForeColor = _foreColor
            If Not _backColor.IsEmpty Then
                Try
                    ctl.BackColor = _backColor
                Catch ex As ArgumentException
                    ' The control takes no transparent background; it keeps its own.
                End Try
            End If
        End Sub

        ''' <summary>The same, for a cell or header style of a grid.</summary>
        Friend Sub ApplyTo(style As DataGridViewCellStyle)
            If _font IsNot Nothing Then style.Font = _font
            If Not _foreColor.IsEmpty Then style.ForeColor = _foreColor
            If Not _backColor.IsEmpty AndAlso _backColor.A = 255 Then style.BackColor = _backColor
        End Sub
    End Class

    Public Class SerializableAppearanceObject
        Inherits AppearanceObject
    End Class

    ''' <summary>How a value is shown as text: a .NET format string such as "c2", or a pattern "{0:c2}".</summary>
    Public Class FormatInfo
        Public Property FormatType As FormatType
        Public Property FormatString As String = ""

        Public Function Format(value As Object) As String
            If value Is Nothing OrElse IsDBNull(value) Then Return ""
            If String.IsNullOrEmpty(FormatString) OrElse FormatType = FormatType.None Then Return Convert.ToString(value)
            Try
                If FormatString.Contains("{0") Then Return String.Format(FormatString, value)
                Return String.Format("{0:" & FormatString & "}", value)
            Catch ex As FormatException
                Return Convert.ToString(value)
            End Try
        End Function
    End Class

End Namespace
