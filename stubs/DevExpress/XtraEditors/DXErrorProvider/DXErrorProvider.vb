' Stand-in for DevExpress.XtraEditors.DXErrorProvider of the DevExpress WinForms controls: the
' WinForms error provider, remembering which controls have an error so HasErrors can tell.
Imports System.ComponentModel
Imports System.Windows.Forms

Namespace DevExpress.XtraEditors.DXErrorProvider

    ''' <summary>
    ''' DevExpress has more error types, such as Warning and Information. Only two exist here.
    ''' </summary>
    Public Enum ErrorType
        [Default]
        Critical
    End Enum

    Public Class DXErrorProvider
        Inherits Component
        Implements ISupportInitialize

        Private ReadOnly _provider As New ErrorProvider() With {.BlinkStyle = ErrorBlinkStyle.NeverBlink}
        Private ReadOnly _errors As New Dictionary(Of Control, String)

        Public Sub New()
        End Sub

        Public Sub New(container As IContainer)
            container.Add(Me)
        End Sub

        Private _container As Control

        ''' <summary>The form, user control or page whose controls get the error icons.</summary>
        Public Property ContainerControl As Control
            Get
                Return _container
            End Get
            Set(value As Control)
                _container = value
                If TypeOf value Is ContainerControl Then _provider.ContainerControl = CType(value, ContainerControl)
            End Set
        End Property

        ''' <summary>Shows an error beside a control; an empty text clears it.</summary>
        Public Sub SetError(control As Control, errorText As String)
            SetError(control, errorText, ErrorType.Default)
        End Sub

        Public Sub SetError(control As Control, errorText As String, errorType As ErrorType)
            ' errorType is ignored here, so every error shows the one WinForms icon. DevExpress
            ' picks the icon by error type.
            If String.IsNullOrEmpty(errorText) Then
                _errors.Remove(control)
            Else
                _errors(control) = errorText
            End If
            _provider.SetError(control, If(errorText, ""))
        End Sub

        Public ReadOnly Property HasErrors As Boolean
            Get
                Return _errors.Count > 0
            End Get
        End Property

        Public Sub ClearErrors()
            For Each control As Control In _errors.Keys.ToList()
                _provider.SetError(control, "")
            Next
            _errors.Clear()
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub

        Protected Overrides Sub Dispose(disposing As Boolean)
            If disposing Then _provider.Dispose()
            MyBase.Dispose(disposing)
        End Sub
    End Class

End Namespace
