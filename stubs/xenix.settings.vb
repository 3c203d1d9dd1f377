' Stand-in for the maker's settings library (xenix.settings): key/value pairs of one section, kept in an XML file.
Imports System.IO

Namespace xenix.settings

    Public Class core
        Private ReadOnly _file As String
        Private ReadOnly _section As String

        Public Sub New(file As String, create As Boolean, section As String)
            _file = file
            _section = section
            If create AndAlso Not IO.File.Exists(file) Then
                Call New XDocument(New XElement("settings")).Save(file)
            End If
        End Sub

        Private Function Section(doc As XDocument) As XElement
            Dim el As XElement = doc.Root.Elements("section").FirstOrDefault(Function(e) CStr(e.Attribute("name")) = _section)
            If el Is Nothing Then
                el = New XElement("section", New XAttribute("name", _section))
                doc.Root.Add(el)
            End If
            Return el
        End Function

        Public Function GetSetting(key As String) As String
            If Not IO.File.Exists(_file) Then Return ""
            Dim item As XElement = Section(XDocument.Load(_file)).Elements("item").FirstOrDefault(Function(e) CStr(e.Attribute("key")) = key)
            Return If(item Is Nothing, "", item.Value)
        End Function

        Public Sub SetSetting(key As String, value As String)
            Dim doc As XDocument = If(IO.File.Exists(_file), XDocument.Load(_file), New XDocument(New XElement("settings")))
            Dim sec As XElement = Section(doc)
            Dim item As XElement = sec.Elements("item").FirstOrDefault(Function(e) CStr(e.Attribute("key")) = key)
            If item Is Nothing Then
                sec.Add(New XElement("item", New XAttribute("key", key), value))
            Else
                item.Value = value
            End If
            doc.Save(_file)
        End Sub
    End Class

End Namespace
