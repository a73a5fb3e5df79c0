' Stand-in for Crystal Reports' CrystalDecisions.Windows.Forms.CrystalReportViewer: a read-only
' text box that shows the text of the report set as its ReportSource.

Namespace CrystalDecisions.Windows.Forms

    Public Class CrystalReportViewer
        Inherits TextBox

        Private _reportSource As Object

        Public Sub New()
            Multiline = True
            [ReadOnly] = True
            WordWrap = False
            ScrollBars = System.Windows.Forms.ScrollBars.Both
            Font = New System.Drawing.Font(System.Drawing.FontFamily.GenericMonospace, 9.0!)
        End Sub

        ''' <summary>The report shown: a ReportDocument, shown as its rendered text.</summary>
        Public Property ReportSource As Object
            Get
                Return _reportSource
            End Get
            Set(value As Object)
                _reportSource = value
                Text = DirectCast(value, ReportDocument).RenderText()
            End Set
        End Property

    End Class

End Namespace
