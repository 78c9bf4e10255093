' Stand-in for the Crystal Reports viewer (namespace CrystalDecisions.Windows.Forms): shows the
' report's plain text read-only.
Namespace CrystalDecisions.Windows.Forms

    Public Class CrystalReportViewer
        Inherits System.Windows.Forms.UserControl

        Private ReadOnly _text As New System.Windows.Forms.TextBox With {.Multiline = True, .ReadOnly = True,
            .ScrollBars = System.Windows.Forms.ScrollBars.Both, .WordWrap = False,
            .Dock = System.Windows.Forms.DockStyle.Fill, .Font = New System.Drawing.Font("Courier New", 9)}
        Private _source As Object

        Public Sub New()
            Controls.Add(_text)
        End Sub

        Public Property ReportSource As Object
            Get
                Return _source
            End Get
            Set(ByVal value As Object)
                _source = value
                ' A path string throws an invalid cast here, unlike the real viewer, which loads
                ' the report file.
                _text.Text = If(value Is Nothing, "", CType(value, CrystalReports.Engine.ReportClass).ToText())
            End Set
        End Property
    End Class

End Namespace
