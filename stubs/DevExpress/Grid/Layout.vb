' Stand-in for the layout persistence of DevExpress views (commercial, not served): column visibility, order and
' width saved to and restored from XML. Columns are read late-bound (grid and tree-list columns alike).
Imports System.Xml.Linq

Namespace DevExpress.XtraGrid.Views.Base

    ''' <summary>
    ''' Saves each column's name, field, visibility, visible index and width as XML, and restores
    ''' them by matching on Name, then FieldName, skipping entries that match no column; a missing
    ''' file restores nothing.
    ''' </summary>
    Friend Module LayoutFile

        Private Function ToXml(columns As IEnumerable(Of Object)) As XDocument
            Return New XDocument(New XElement("Layout", columns.Select(Function(c) New XElement("Column",
                New XAttribute("Name", If(c.Name, "")), New XAttribute("FieldName", If(c.FieldName, "")),
                New XAttribute("Visible", CBool(c.Visible)), New XAttribute("VisibleIndex", CInt(c.VisibleIndex)), New XAttribute("Width", CInt(c.Width))))))
        End Function

        Private Sub FromXml(doc As XDocument, columns As IEnumerable(Of Object))
            Dim cols = columns.ToList()
            Dim shown As New List(Of Tuple(Of Object, Integer))
            For Each x In doc.Root.Elements("Column")
                Dim name = CStr(x.Attribute("Name")), field = CStr(x.Attribute("FieldName"))
                Dim c = cols.FirstOrDefault(Function(k) name <> "" AndAlso k.Name = name)
                If c Is Nothing Then c = cols.FirstOrDefault(Function(k) field <> "" AndAlso k.FieldName = field)
                If c Is Nothing Then Continue For
                c.Width = CInt(x.Attribute("Width"))
                If CBool(x.Attribute("Visible")) Then shown.Add(Tuple.Create(c, CInt(x.Attribute("VisibleIndex")))) Else c.Visible = False
            Next
            For Each t In shown.OrderBy(Function(s) s.Item2)
                t.Item1.VisibleIndex = t.Item2
            Next
        End Sub

        Public Sub Save(path As String, columns As IEnumerable(Of Object))
            Dim dir = IO.Path.GetDirectoryName(path)
            If dir <> "" AndAlso Not IO.Directory.Exists(dir) Then IO.Directory.CreateDirectory(dir)
            ToXml(columns).Save(path)
        End Sub

        Public Sub Restore(path As String, columns As IEnumerable(Of Object))
            If IO.File.Exists(path) Then FromXml(XDocument.Load(path), columns)
        End Sub

    End Module

End Namespace
