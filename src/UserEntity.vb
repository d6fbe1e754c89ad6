''' <summary>
''' Holds a user ID, user name and password string, filled from explicit values or from one DataRow
''' or DataRowView. A DBNull column leaves the matching field as Nothing.
''' </summary>
Public Class UserEntity
    Private _userID As String
    Public Property userID() As String
        Get
            Return _userID
        End Get
        Set(ByVal value As String)
            _userID = value
        End Set
    End Property

    Private _userName As String
    Public Property userName() As String
        Get
            Return _userName
        End Get
        Set(ByVal value As String)
            _userName = value
        End Set
    End Property

    Private _passWord As String
    Public Property passWord() As String
        Get
            Return _passWord
        End Get
        Set(ByVal value As String)
            _passWord = value
        End Set
    End Property

    Public Sub New()

    End Sub

    Public Sub New(ByVal _userID As String, ByVal _userName As String, ByVal _passWord As String)

        Me._userID = _userID
        Me._userName = _userName
        Me._passWord = _passWord

    End Sub

    Public Sub New(ByVal dr As DataRow)

        ' The ID comes from the FieldName.Keyword column, the same key ToolEntriesEntity reads
        ' into its UserID.
        Me._userID = IIf(IsDBNull(dr(FieldName.Keyword)), Nothing, dr(FieldName.Keyword))
        Me._userName = IIf(IsDBNull(dr(FieldName.UserName)), Nothing, dr(FieldName.UserName))
        ' The password is copied exactly as the row holds it, with no transformation.
        Me._passWord = IIf(IsDBNull(dr(FieldName.Password)), Nothing, dr(FieldName.Password))

    End Sub

    ''' <summary>
    ''' Uses the same mapping as the DataRow constructor; an absent column makes the indexer throw
    ''' and no entity is built.
    ''' </summary>
    Public Sub New(ByVal dr As DataRowView)

        Me._userID = IIf(IsDBNull(dr(FieldName.Keyword)), Nothing, dr(FieldName.Keyword))
        Me._userName = IIf(IsDBNull(dr(FieldName.UserName)), Nothing, dr(FieldName.UserName))
        Me._passWord = IIf(IsDBNull(dr(FieldName.Password)), Nothing, dr(FieldName.Password))

    End Sub
End Class
