' Replacement for the maker's mjXmlConfig library, written from the program's callers.
Imports System.IO
Imports System.Xml.Linq

Namespace Global.mjXmlConfig

    ' A key/value file: <config><item key="..." value="..." /></config>. It loads on New (empty when
    ' missing or unreadable) and is saved on every SetData.
    Public Class XmlConfig
        Private ReadOnly m_sPath As String
        Private ReadOnly m_Doc As XDocument

        Public Sub New(ByVal filePath As String)
            m_sPath = filePath
            Try
                If File.Exists(filePath) Then m_Doc = XDocument.Load(filePath)
            Catch
                m_Doc = Nothing
            End Try
            If m_Doc Is Nothing OrElse m_Doc.Root Is Nothing Then m_Doc = New XDocument(New XElement("config"))
        End Sub

        Private Function Item(ByVal key As String) As XElement
            Return m_Doc.Root.Elements("item").FirstOrDefault(Function(x) CStr(x.Attribute("key")) = key)
        End Function

        Public Function GetData(ByVal key As String, ByVal defaultValue As Object) As String
            Dim x As XElement = Item(key)
            If x Is Nothing Then Return Convert.ToString(defaultValue, Globalization.CultureInfo.InvariantCulture)
            Return CStr(x.Attribute("value"))
        End Function

        Public Function SetData(ByVal key As String, ByVal value As Object) As Boolean
            Dim s As String = If(value Is Nothing OrElse IsDBNull(value), "", Convert.ToString(value, Globalization.CultureInfo.InvariantCulture))
            Dim x As XElement = Item(key)
            If x Is Nothing Then
                m_Doc.Root.Add(New XElement("item", New XAttribute("key", key), New XAttribute("value", s)))
            Else
                x.SetAttributeValue("value", s)
            End If
            Try
                Dim sDir As String = Path.GetDirectoryName(m_sPath)
                If sDir <> "" Then Directory.CreateDirectory(sDir)
                m_Doc.Save(m_sPath)
                Return True
            Catch
                Return False
            End Try
        End Function
    End Class

End Namespace
