' Prints the text of a MyDiary editor through the DevExpress printing system. CreateDocument
' checks that a diary is set and its text is non-empty before letting the base Link build the
' document, which calls the detail, header and footer overrides. Diary must be assigned before
' printing, or nothing is produced.
Imports DevExpress.XtraPrinting
Imports System.Drawing


Public Class DiaryLink
    Inherits Link


#Region "Properties"
    Private _Diary As MyDiary = Nothing

    Public Property Diary() As MyDiary
        Get
            Return Me._Diary
        End Get
        Set(ByVal value As MyDiary)
            Me._Diary = value
        End Set
    End Property
#End Region
#Region "Constructors"



    Public Sub New(ByVal container As System.ComponentModel.IContainer)
        MyBase.New(container)
    End Sub

    Public Sub New()


    End Sub

    Public Sub New(ByVal ps As DevExpress.XtraPrinting.PrintingSystem)
        MyBase.New(ps)
    End Sub


#End Region




#Region "Method overrides"
    Public Overrides Sub CreateDocument(ByVal ps As DevExpress.XtraPrinting.PrintingSystem)
        If Me._Diary Is Nothing Then Exit Sub
        ' These guards stop the base build, so the overrides below can use _Diary without null
        ' checks.
        If Me._Diary.TEXTEdit1.Text.Length = 0 Then Exit Sub
        MyBase.CreateDocument(ps)

    End Sub

    Protected Overrides Sub CreateDetail(ByVal gr As DevExpress.XtraPrinting.BrickGraphics)
        gr.StringFormat = New BrickStringFormat()
        ' Near line alignment puts the text at the top of its rectangle.
        gr.StringFormat = gr.StringFormat.ChangeLineAlignment(StringAlignment.Near)
        gr.Font = New Font(My.Application.GetMainForm().Font.FontFamily, 10, FontStyle.Regular)
        ' The text is drawn into a fixed 600 by 1000 rectangle starting at the top-left corner.
        gr.DrawString(Me._Diary.TEXTEdit1.Text, gr.ForeColor, New RectangleF(0, 0, 600, 1000), BorderSide.None)

    End Sub
    Protected Overrides Sub CreateMarginalHeader(ByVal gr As DevExpress.XtraPrinting.BrickGraphics)
        gr.Modifier = BrickModifier.MarginalHeader
        gr.Font = New Font(My.Resources.DiaryHeaderFontName, 10, FontStyle.Bold)
        Dim s As String = My.Resources.DateCaption + Me._Diary.DateEdit1.DateTime.ToShortDateString
        ' A zero width combined with AutoWidth lets the brick size itself to its text.
        Dim pi As PageInfoBrick = gr.DrawPageInfo(PageInfo.DateTime, s, Color.Black, New RectangleF(0, 0, 0, 20), BorderSide.None)
        pi.Alignment = BrickAlignment.Near
        pi.AutoWidth = True

    End Sub
    Protected Overrides Sub CreateMarginalFooter(ByVal gr As DevExpress.XtraPrinting.BrickGraphics)
        gr.Modifier = BrickModifier.MarginalFooter
        Dim s As String = My.Resources.Page
        ' NumberOfTotal shows the current page and the total page count, with the Page resource
        ' passed as the format text.
        Dim pi As PageInfoBrick = gr.DrawPageInfo(PageInfo.NumberOfTotal, s, Color.Black, New RectangleF(0, 0, 0, 20), BorderSide.None)
        pi.Alignment = BrickAlignment.Far
        pi.AutoWidth = True

    End Sub

#End Region

End Class
