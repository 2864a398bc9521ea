Imports System.Xml

Namespace ApplicationConfigSettings
    ''' <summary>
    ''' Keeps an ObjectReflection object's attributed properties in an XML file of their own, named
    ''' after the object's class, beside the program's setupfile.xml.
    ''' </summary>
    Public Class clsLoadSaveExtendedSettings
        Private mFolder As String

        Public Sub New(ByVal appName As String, ByVal company As String)
            mFolder = IO.Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.CommonApplicationData), company, appName)
        End Sub

        Private Function FilePath(ByVal obj As ObjectReflection) As String
            Return IO.Path.Combine(mFolder, obj.GetType.Name & ".xml")
        End Function

        ''' <summary>
        ''' Fills obj from its file and returns it. A missing file leaves obj as it is.
        ''' </summary>
        Public Function READ_FILE(ByVal obj As ObjectReflection, ByVal flag As Boolean) As ObjectReflection
            Dim doc As New XmlDocument
            doc.XmlResolver = Nothing
            Try
                doc.Load(FilePath(obj))
            Catch ex As IO.IOException
                Return obj
            End Try
            For Each n As XmlNode In doc.DocumentElement
                obj.SetValue(n.Name, n.InnerText)
            Next
            Return obj
        End Function

        Public Sub SAVE_ME(ByVal obj As ObjectReflection, ByVal flag As Boolean)
            Dim doc As New XmlDocument
            Dim root As XmlElement = doc.AppendChild(doc.CreateElement("Settings"))
            For Each p As clsobjectTypeRef In obj.getALLProperties
                root.AppendChild(doc.CreateElement(p.Name)).InnerText = CStr(p.paramater)
            Next
            IO.Directory.CreateDirectory(mFolder)
            doc.Save(FilePath(obj))
        End Sub
    End Class
End Namespace
