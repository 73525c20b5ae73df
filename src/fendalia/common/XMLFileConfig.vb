Imports System.IO
Imports System.Xml

Namespace fendalia.common
    ''' <summary>
    ''' A settings file of keys and values in XML: &lt;configuration&gt;&lt;add key="" value="" /&gt;&lt;/configuration&gt;.
    ''' The file and its folder are created on the first write when missing.
    ''' </summary>
    Public Class XMLFileConfig
        ''' <summary>
        ''' Set once in the constructor. Every read loads the file again and every write saves the
        ''' whole file, with nothing cached in between.
        ''' </summary>
        Private mPath As String

        Public Sub New(ByVal path As String)
            mPath = path
        End Sub

        ''' <summary>
        ''' Scans the add children of the root in document order and returns the first one whose key
        ''' matches. With duplicate keys, only the first is read or updated.
        ''' </summary>
        Private Function trovaNodo(ByVal doc As XmlDocument, ByVal key As String) As XmlElement
            For Each el As XmlElement In doc.DocumentElement.SelectNodes("add")
                If el.GetAttribute("key") = key Then Return el
            Next
            Return Nothing
        End Function

        Public Function GetSettingDefault(ByVal key As String, ByVal defaultValue As String) As String
            ' A missing file yields the default and is not created.
            If Not File.Exists(mPath) Then Return defaultValue
            Dim doc As New XmlDocument
            doc.Load(mPath)
            Dim el As XmlElement = trovaNodo(doc, key)
            ' A key that is present returns its value attribute, which is "" when that attribute
            ' is absent.
            If el Is Nothing Then Return defaultValue
            Return el.GetAttribute("value")
        End Function

        Public Sub SetSetting(ByVal key As String, ByVal value As String)
            Dim doc As New XmlDocument
            If File.Exists(mPath) Then
                doc.Load(mPath)
            Else
                ' Creates the folder and an empty configuration root, so the lookup below works on
                ' a new file.
                Directory.CreateDirectory(Path.GetDirectoryName(mPath))
                doc.AppendChild(doc.CreateXmlDeclaration("1.0", "utf-8", Nothing))
                doc.AppendChild(doc.CreateElement("configuration"))
            End If
            Dim el As XmlElement = trovaNodo(doc, key)
            If el Is Nothing Then
                el = doc.CreateElement("add")
                el.SetAttribute("key", key)
                doc.DocumentElement.AppendChild(el)
            End If
            el.SetAttribute("value", value)
            ' Rewrites the whole file. A new key is appended after the existing ones.
            doc.Save(mPath)
        End Sub
    End Class
End Namespace
