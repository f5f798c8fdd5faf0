' Stand-in for Telerik Reporting (Telerik.Reporting.XmlSerialization): saves and loads a report definition as XML
' (each item an element named by its type, with its Name and text Value; children nested).
Imports System.Xml

Namespace Telerik.Reporting.XmlSerialization

    Public Class ReportXmlSerializer

        Public Sub Serialize(writer As XmlWriter, value As Object)
            writer.WriteStartDocument()
            WriteItem(writer, DirectCast(value, ReportItemBase))
            writer.WriteEndDocument()
        End Sub

        Private Sub WriteItem(w As XmlWriter, item As ReportItemBase)
            Dim t = item.GetType()
            While t.Assembly IsNot GetType(Report).Assembly ' a report class of its own is saved as the Telerik type it derives from
                t = t.BaseType
            End While
            w.WriteStartElement(t.Name, "http://schemas.telerik.com/reporting/2012/1")
            If item.Name IsNot Nothing Then w.WriteAttributeString("Name", item.Name)
            If TypeOf item Is TextItemBase Then w.WriteAttributeString("Value", DirectCast(item, TextItemBase).Value)
            For Each c In item.Items
                WriteItem(w, c)
            Next
            w.WriteEndElement()
        End Sub

        Public Function Deserialize(reader As XmlReader) As Object
            Dim doc As New XmlDocument()
            doc.Load(reader)
            Return ReadItem(doc.DocumentElement)
        End Function

        Private Function ReadItem(e As XmlElement) As ReportItemBase
            Dim t = GetType(Report).Assembly.GetType("Telerik.Reporting." & e.LocalName, True)
            Dim item = DirectCast(Activator.CreateInstance(t), ReportItemBase)
            If e.HasAttribute("Name") Then item.Name = e.GetAttribute("Name")
            If TypeOf item Is TextItemBase Then DirectCast(item, TextItemBase).Value = e.GetAttribute("Value")
            For Each c In e.ChildNodes.OfType(Of XmlElement)()
                item.Items.Add(ReadItem(c))
            Next
            Return item
        End Function

    End Class

End Namespace
