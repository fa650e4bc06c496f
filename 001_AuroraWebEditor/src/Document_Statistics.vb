Module Document_Statistics

    Private OpenDocumentCount As Integer

    ''' <summary>
    ''' Number of open document windows: frmWrite's Load adds one and its Closed takes one away.
    ''' </summary>
    Public Property ReturnOpenDocuments() As Integer
        Get
            Return OpenDocumentCount
        End Get
        Set(ByVal value As Integer)
            OpenDocumentCount = value
        End Set
    End Property

End Module
