' Stand-in for the FastReport report engine, with only the members that this program calls.
' Load reads an .frx template as XML, Prepare fills the text objects' [Table.Column] expressions,
' a page per row of each data band's source, ShowPrepared puts the pages into the preview control,
' and Print hands them to a stand-in printer, standard output. The designer shows the template.

Namespace FastReport
    Public Class Report
        Public Property Password As String
        Public Property Preview As Preview.PreviewControl
        Public Property Designer As Design.Designer
        Public ReadOnly Property PrintSettings As New PrintSettings
        Friend Template As XDocument
        Private data As DataSet
        Private pages As New List(Of String)

        Public Sub Load(fileName As String)
            Template = XDocument.Load(fileName)
        End Sub

        Public Sub RegisterData(data As DataSet, name As String)
            Me.data = data
        End Sub

        Public Sub Prepare()
            pages.Clear()
            For Each band In Template.Descendants("DataBand")
                For Each row As DataRow In data.Tables(CStr(band.Attribute("DataSource"))).Rows
                    pages.Add(String.Join(Environment.NewLine, band.Descendants("TextObject").Select(
                        Function(t) Regex.Replace(CStr(t.Attribute("Text")), "\[\w+\.(\w+)\]", Function(m) CStr(row(m.Groups(1).Value))))))
                Next
            Next
        End Sub

        Public Sub ShowPrepared()
            Preview.Text = String.Join(Environment.NewLine, pages)
        End Sub

        Public Sub Print()
            If PrintSettings.ShowDialog AndAlso New PrintDialog().ShowDialog() <> DialogResult.OK Then Return
            For Each page In pages
                Console.WriteLine(page)
            Next
        End Sub
    End Class

    Public Class PrintSettings
        Public Property ShowDialog As Boolean = True
    End Class
End Namespace

Namespace FastReport.Preview
    Public Class PreviewControl
        Inherits TextBox

        Public Sub New()
            Multiline = True
            [ReadOnly] = True
        End Sub
    End Class
End Namespace

Namespace FastReport.Design
    Public Class Designer
        Inherits TextBox
        Private shown As Report

        Public Sub New()
            Multiline = True
        End Sub

        Public Property Report As Report
            Get
                Return shown
            End Get
            Set(value As Report)
                shown = value
                Text = value.Template.ToString()
            End Set
        End Property
    End Class
End Namespace
