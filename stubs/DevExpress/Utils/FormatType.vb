' Stand-in for DevExpress.Utils.FormatType of the DevExpress WinForms controls: how an editor or a
' column formats its values.
Namespace DevExpress.Utils

    Public Enum FormatType
        None
        Numeric
        DateTime
        Custom
    End Enum

End Namespace
