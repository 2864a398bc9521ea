' Reads a settings XML file into a collection of name/value pairs, and writes three current values
' back into that file. The reader loads the document in its constructor, then builds the
' collection on the first call and caches it. The writer reloads the file from SetupPath,
' overwrites the matching nodes, makes sure the setup folder exists, and saves over the same path.
Imports System.Xml
Public Class clsSaveLoadXMl
    Public Class clsReadXmlSettings

        Dim mDoc As New Xml.XmlDocument
        Dim mCol As customObjectsCollection
        Public Sub New(ByVal settingspath As String)
            Try
                mDoc.Load(settingspath)
            Catch ex As Exception
                ' A load failure is rethrown as a plain Exception carrying only the original
                ' message.
                Throw New Exception(ex.Message)
            End Try
        End Sub

        Public Function SettingsCollection() As customObjectsCollection
            ' The collection is built only on the first call; later calls return the cached mCol
            ' without reading mDoc again.
            If mCol Is Nothing Then
                mCol = New customObjectsCollection
            Else
                Return mCol
            End If

            ' Only two levels are read: children of the document's first node, then their
            ' children, so <root><group><a>1</a></group></root> adds a = 1.
            For Each el As Xml.XmlNode In mDoc.FirstChild
                ' Every element under the first node adds its names and values to the one
                ' collection.
                For Each n As Xml.XmlNode In el
                    mCol.add(n.Name, n.InnerText)
                Next
            Next

            Return mCol

        End Function
    End Class

    Public Class clsWriteXmlSettings
        Dim mSettings As clsLoadSettings
        Dim mDoc As New Xml.XmlDocument


        Public Sub New(ByVal settings As clsLoadSettings)
            mSettings = settings
        End Sub


        Public Function SaveAsXML() As Boolean
            Try

                mDoc.Load(mSettings.SetupPath)


                ' Uses the same two-level walk as the reader, and leaves any node not named below
                ' unchanged.
                For Each el As Xml.XmlNode In mDoc.FirstChild
                    For Each n As Xml.XmlNode In el

                        ' LCase makes the match ignore case, so a node named LastSaved is also
                        ' updated.
                        If LCase(n.Name) = "lastsaved" Then
                            n.InnerText = mSettings.lastSaved
                        End If
                        If LCase(n.Name) = "product_version" Then
                            n.InnerText = mSettings.system_version
                        End If
                        If LCase(n.Name) = "tsmupdaterversion" Then
                            n.InnerText = mSettings.tsmUpdater_Version
                        End If
                    Next
                Next
                CheckFolderExists(mSettings.SetupFolder, True)

                mDoc.Save(mSettings.SetupPath)
                Return True
            Catch ex As Exception
                Throw New Exception(ex.Message)
            End Try

        End Function

        Public Function CheckFolderExists(ByVal sFolderName As String, ByVal createfolderifnotexist As Boolean) As Boolean
            Dim fso As Object
            fso = CreateObject("Scripting.FileSystemObject")
            If fso.FolderExists(sFolderName) Then
                CheckFolderExists = True
            Else
                If createfolderifnotexist Then
                    IO.Directory.CreateDirectory(sFolderName)
                End If
                ' Returns False whenever the folder was absent, even when it has just been
                ' created.
                CheckFolderExists = False
            End If
            fso = Nothing
        End Function

        Private Sub append(ByVal e As Xml.XmlElement, ByVal item As xmlItem)
            Dim element As Xml.XmlElement
            With item
                'Create element
                element = mDoc.CreateElement(.Name)
                'Fill element with information
                element.AppendChild(mDoc.CreateTextNode(.Item))
            End With
            With e
                .AppendChild(element)
            End With
        End Sub

    End Class
End Class
