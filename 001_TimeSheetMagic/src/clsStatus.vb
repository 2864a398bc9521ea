''' <summary>
''' Holds a tblStatus row's id and name; the name-only constructor leaves the id Nothing, and
''' ToString returns the name for display.
''' </summary>
<DataAware.Class("tblStatus")> Public Class clsStatus
#Region "declarations"

    Private mstatusID As String
    Private mstatus As String

    Sub New(ByVal dr As DataRow)
        ' Read without null checks: a null statusID or status throws, since DBNull does not
        ' convert to String.
        mstatusID = dr("statusID")
        mstatus = dr("status")
    End Sub

    Sub New(ByVal statusName As String)
        mstatus = statusName
    End Sub

#End Region

#Region "Overrides"

    Public Overrides Function ToString() As String
        Return Me.status


    End Function

#End Region

    <DataAware.KeyProperty("StatusID", True, True)> Public Property statusID() As String
        Get
            Return mstatusID
        End Get
        Set(ByVal Value As String)
            mstatusID = Value
        End Set
    End Property

    <DataAware.Property("status")> Public Property status() As String
        Get
            Return mstatus
        End Get
        Set(ByVal Value As String)
            mstatus = Value
        End Set
    End Property

End Class
