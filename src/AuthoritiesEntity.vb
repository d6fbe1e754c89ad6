''' <summary>
''' Carries a user's permission on an item: user ID, item ID, status flag and right value, plus a
''' language ID and a numeric user ID that only the two-argument constructor sets. Every constructor
''' first calls initVariable to reset the four permission properties, then overwrites the ones it
''' receives.
''' </summary>
Public Class AuthoritiesEntity

#Region " Private Members "
#End Region


#Region " Public Properties "
	Property LanguageId As String
	Property User_ID As Integer
	Property userID As String
	Property itemID As String
	Property status As Boolean
	Property rightValue As Integer
#End Region


#Region " Constructors "

	Public Sub New()
		initVariable()
	End Sub


	''' <summary>
	''' Sets only LanguageId and User_ID; the permission properties keep the reset values from
	''' initVariable.
	''' </summary>
	Public Sub New(ByVal _LanguageId As String, ByVal _UserId As Integer)
		initVariable()
		LanguageId = _LanguageId
		User_ID = _UserId
	End Sub


	Public Sub New(ByVal _userID As String, ByVal _itemID As String, ByVal _status As Boolean, ByVal _rightValue As Integer)
		initVariable()
		userID = _userID
		itemID = _itemID
		status = _status
		rightValue = _rightValue
	End Sub



	Sub New(dr As DataRow)
		initVariable()
		userID = IIf(IsDbNull(dr(DB_TB_Authorities.SF_userID)), Nothing, dr(DB_TB_Authorities.SF_userID))
		itemID = IIf(IsDbNull(dr(DB_TB_Authorities.SF_itemID)), Nothing, dr(DB_TB_Authorities.SF_itemID))
		' A null status becomes Nothing, which converts to False, and a null rightValue becomes 0,
		' so a null cannot be told apart from an explicit False or 0.
		status = IIf(IsDbNull(dr(DB_TB_Authorities.SF_status)), Nothing, dr(DB_TB_Authorities.SF_status))
		rightValue = IIf(IsDbNull(dr(DB_TB_Authorities.SF_rightValue)), Nothing, dr(DB_TB_Authorities.SF_rightValue))
	End Sub


	Sub New(dr As DataRowView)
		initVariable()
		userID = IIf(IsDbNull(dr(DB_TB_Authorities.SF_userID)), Nothing, dr(DB_TB_Authorities.SF_userID))
		itemID = IIf(IsDbNull(dr(DB_TB_Authorities.SF_itemID)), Nothing, dr(DB_TB_Authorities.SF_itemID))
		status = IIf(IsDbNull(dr(DB_TB_Authorities.SF_status)), Nothing, dr(DB_TB_Authorities.SF_status))
		rightValue = IIf(IsDbNull(dr(DB_TB_Authorities.SF_rightValue)), Nothing, dr(DB_TB_Authorities.SF_rightValue))
	End Sub

#End Region
	''' <summary>
	''' Resets only the four permission properties. LanguageId and User_ID keep their defaults,
	''' Nothing and 0, unless the two-argument constructor sets them.
	''' </summary>
	Private Sub initVariable()
		userID = Nothing
		itemID = Nothing
		status = False
		rightValue = 0
	End Sub
End Class
