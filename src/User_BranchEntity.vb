''' <summary>
''' Links a user ID to a branch ID with a Boolean IsPrimary flag, filled from explicit values or
''' from one DataRow or DataRowView.
''' </summary>
Public Class User_BranchEntity
    Private _userID As String
    Public Property UserID() As String
        Get
            Return _userID
        End Get
        Set(ByVal value As String)
            _userID = value
        End Set
    End Property

    Private _branchID As String
    Public Property BranchID() As String
        Get
            Return _branchID
        End Get
        Set(ByVal value As String)
            _branchID = value
        End Set
    End Property

    ''' <summary>
    ''' A Boolean cannot hold Nothing, so an unset or DBNull flag reads as False, which cannot be
    ''' told apart from a stored False.
    ''' </summary>
    Private _isPrimary As Boolean
    Public Property IsPrimary() As Boolean
        Get
            Return _isPrimary
        End Get
        Set(ByVal value As Boolean)
            _isPrimary = value
        End Set
    End Property

    Public Sub New()

    End Sub

    Public Sub New(ByVal _userID As String, ByVal _branchID As String, ByVal _isPrimary As Boolean)

        Me._userID = _userID
        Me._branchID = _branchID
        Me._isPrimary = _isPrimary

    End Sub

    Public Sub New(ByVal dr As DataRow)

        Me._userID = IIf(IsDBNull(dr(FieldName.Keyword)), Nothing, dr(FieldName.Keyword))
        ' BranchID comes from the FieldName.KeyID column, while UserID comes from
        ' FieldName.Keyword.
        Me._branchID = IIf(IsDBNull(dr(FieldName.KeyID)), Nothing, dr(FieldName.KeyID))
        ' A DBNull flag gives Nothing, which converts to False; any other value goes through
        ' implicit Boolean conversion, so a numeric 0 becomes False and 1 becomes True.
        Me._isPrimary = IIf(IsDBNull(dr(FieldName.IsPrimary)), Nothing, dr(FieldName.IsPrimary))

    End Sub

    ''' <summary>
    ''' Uses the same mapping and conversions as the DataRow constructor.
    ''' </summary>
    Public Sub New(ByVal dr As DataRowView)

        Me._userID = IIf(IsDBNull(dr(FieldName.Keyword)), Nothing, dr(FieldName.Keyword))
        Me._branchID = IIf(IsDBNull(dr(FieldName.KeyID)), Nothing, dr(FieldName.KeyID))
        Me._isPrimary = IIf(IsDBNull(dr(FieldName.IsPrimary)), Nothing, dr(FieldName.IsPrimary))

    End Sub
End Class
