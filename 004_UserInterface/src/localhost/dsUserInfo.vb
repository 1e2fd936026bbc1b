Namespace localhost

    ''' <summary>
    ''' The user information dataset of the web reference; no table of it is read.
    ''' </summary>
    <Global.System.Serializable(), Global.System.ComponentModel.DesignerCategoryAttribute("code")> _
    Partial Public Class dsUserInfo
        Inherits Global.System.Data.DataSet
    End Class

End Namespace
