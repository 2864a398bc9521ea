''' <summary>
''' Product name, version, licence key, edition and database path of the data link it is given.
''' </summary>
Public Class frmAbout
    Public Sub New(ByVal datalink As clsDatalink)
        InitializeComponent()
        With datalink
            lblProduct.Text = .ProductName
            lblVersion.Text = "Version " & .system_version
            lblLicense.Text = "Licence: " & .CDKey
            lblDatabase.Text = "Database: " & .DB_FullPath
            Try
                If My.Application.isProEdition(.CDKey) Then
                    lblEdition.Text = "Professional Edition"
                Else
                    lblEdition.Text = "30 Day Trial Edition"
                End If
            Catch ex As Exception
                lblEdition.Text = ex.Message
            End Try
        End With
    End Sub
End Class
