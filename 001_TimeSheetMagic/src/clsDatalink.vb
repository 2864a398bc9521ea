''' <summary>
''' Holds the application's Access data layer and points it at the settings' database path. Each
''' loadDB call replaces the Access object, and a non-empty path is stored in DB_Location before
''' DB_FullPath is read.
''' </summary>
Public Class clsDatalink
    Inherits clsLoadSettings
    Private mDatalayer As Access

    Sub New()

        loadDB()
    End Sub

    Private Sub loadDB(Optional ByVal dbpath As String = "")


        mDatalayer = New Access
        With mDatalayer
            If dbpath = "" Then
                .SetDBLocation(DB_FullPath)
            Else
                DB_Location = dbpath
                .SetDBLocation(DB_FullPath)
            End If
        End With

    End Sub
    Public Sub RefreshDatabase(Optional ByVal dbpath As String = "")
        If Not dbpath = "" Then DB_Location = dbpath

        loadDB(dbpath)
    End Sub

    Public ReadOnly Property Datalayer() As Access
        Get
            Return mDatalayer
        End Get
    End Property
  
    ''' <summary>
    ''' Returns the first 25 characters of a new GUID's text, not a number.
    ''' </summary>
    Public Function randomNumber()

        Randomize()

        Return Left(Guid.NewGuid.ToString, 25)
    End Function

#Region "settings"
#End Region

End Class
