Namespace My
    ''' <summary>
    ''' The objects the whole program shares. They are Shared because My.Application is made once
    ''' for each thread, and the update worker must see the same settings.
    ''' </summary>
    Partial Friend Class MyApplication
        Private Shared mDataLink As clsDatalink
        Private Shared mSqlFormatter As New clsSQLFormatter("access")
        Private Shared mRegionalSettings As New clsRegionalSettings
        Private Shared mUser_IE As New clsUser_IE_Changed

        Public ReadOnly Property DataLink() As clsDatalink
            Get
                If mDataLink Is Nothing Then mDataLink = New clsDatalink
                Return mDataLink
            End Get
        End Property

        Public ReadOnly Property SqlFormatter() As clsSQLFormatter
            Get
                Return mSqlFormatter
            End Get
        End Property

        Public ReadOnly Property RegionalSettings() As clsRegionalSettings
            Get
                Return mRegionalSettings
            End Get
        End Property

        Public ReadOnly Property User_IE() As clsUser_IE_Changed
            Get
                Return mUser_IE
            End Get
        End Property

        ''' <summary>
        ''' Throws for a key that is neither a free nor a Pro edition key.
        ''' </summary>
        Public Function isProEdition(ByVal cdkey As String) As Boolean
            Return New clsKeyCode().CheckProEdtion(cdkey)
        End Function
    End Class
End Namespace
