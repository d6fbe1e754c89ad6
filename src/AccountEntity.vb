' Carries one account row (ID, two names, a loosely typed property value, parent ID, update time
' and user ID) between data rows and calling code. There are three ways to fill it: explicit
' arguments, a DataRow, or a DataRowView. The last two read the same column constants and map
' database nulls to Nothing, which each field type then interprets in its own way.
Imports System.Data

Public Class AccountEntity

#Region " Private Members "

	Private _ID As String
	Private _name As String
	Private _name2 As String
	''' <summary>
	''' Typed Object, so the column value is kept boxed in whatever type the row supplies, and a
	''' null column stays a plain Nothing reference.
	''' </summary>
	Private _property As Object
	Private _parentID As String
	Private _updateTime As Date
	Private _userID As String

#End Region


#Region " Public Properties "

	Public Property ID() As String
		Set(ByVal Value As String)
			_ID = Value
		End Set
		Get
			Return _ID
		End Get
	End Property

	Public Property Name() As String
		Set(ByVal Value As String)
			_name = Value
		End Set
		Get
			Return _name
		End Get
	End Property

	Public Property Name2() As String
		Set(ByVal Value As String)
			_name2 = Value
		End Set
		Get
			Return _name2
		End Get
	End Property

	''' <summary>
	''' Brackets are needed because Property is a Visual Basic keyword.
	''' </summary>
	Public Property [Property]() As Object
		Set(ByVal Value As Object)
			_property = Value
		End Set
		Get
			Return _property
		End Get
	End Property

	Public Property ParentID() As String
		Set(ByVal Value As String)
			_parentID = Value
		End Set
		Get
			Return _parentID
		End Get
	End Property

	Public Property UpdateTime() As DateTime
		Set(ByVal Value As DateTime)
			_updateTime = Value
		End Set
		Get
			Return _updateTime
		End Get
	End Property

	Public Property UserID() As String
		Set(ByVal Value As String)
			_userID = Value
		End Set
		Get
			Return _userID
		End Get
	End Property

#End Region


#Region " Constructors "

	Public Sub New()

		' Do nothing

	End Sub


	''' <summary>
	''' The parameters share the field names, so Me. is required to reach the field; without it each
	''' line would assign a parameter to itself.
	''' </summary>
	Public Sub New(ByVal _ID As String, ByVal _name As String, ByVal _name2 As String, _
					ByVal _property As Object, ByVal _parentID As String, ByVal _updateTime As DateTime, _
						ByVal _userID As String)

		Me._ID = _ID
		Me._name = _name
		Me._name2 = _name2
		Me._property = _property
		Me._parentID = _parentID
		Me._updateTime = _updateTime
		Me._userID = _userID

	End Sub


	Public Sub New(ByVal dr As DataRow)

		' IIf returns Object, so each String field gets Nothing for a DBNull column and the
		' implicitly converted value otherwise. This assignment compiles only with Option Strict
		' Off.
		Me._ID = IIf(IsDBNull(dr(DB_TB_Account.SF_ID)), Nothing, dr(DB_TB_Account.SF_ID))
		Me._name = IIf(IsDBNull(dr(DB_TB_Account.SF_Name)), Nothing, dr(DB_TB_Account.SF_Name))
		Me._name2 = IIf(IsDBNull(dr(DB_TB_Account.SF_Name2)), Nothing, dr(DB_TB_Account.SF_Name2))
		Me._property = IIf(IsDBNull(dr(DB_TB_Account.SF_Property)), Nothing, dr(DB_TB_Account.SF_Property))
		Me._parentID = IIf(IsDBNull(dr(DB_TB_Account.SF_ParentID)), Nothing, dr(DB_TB_Account.SF_ParentID))
		' For the Date field, Nothing converts to Date's default, 1/1/0001 00:00:00, so a null
		' update time cannot be told apart from a stored Date.MinValue.
		Me._updateTime = IIf(IsDBNull(dr(DB_TB_Account.SF_UpdateTime)), Nothing, dr(DB_TB_Account.SF_UpdateTime))
		Me._userID = IIf(IsDBNull(dr(DB_TB_Account.SF_UserID)), Nothing, dr(DB_TB_Account.SF_UserID))

	End Sub


	''' <summary>
	''' Same mapping as the DataRow overload, but values come through the view's indexer, which
	''' reads the row version the view exposes.
	''' </summary>
	Public Sub New(ByVal dr As DataRowView)

		Me._ID = IIf(IsDBNull(dr(DB_TB_Account.SF_ID)), Nothing, dr(DB_TB_Account.SF_ID))
		Me._name = IIf(IsDBNull(dr(DB_TB_Account.SF_Name)), Nothing, dr(DB_TB_Account.SF_Name))
		Me._name2 = IIf(IsDBNull(dr(DB_TB_Account.SF_Name2)), Nothing, dr(DB_TB_Account.SF_Name2))
		Me._property = IIf(IsDBNull(dr(DB_TB_Account.SF_Property)), Nothing, dr(DB_TB_Account.SF_Property))
		Me._parentID = IIf(IsDBNull(dr(DB_TB_Account.SF_ParentID)), Nothing, dr(DB_TB_Account.SF_ParentID))
		Me._updateTime = IIf(IsDBNull(dr(DB_TB_Account.SF_UpdateTime)), Nothing, dr(DB_TB_Account.SF_UpdateTime))
		Me._userID = IIf(IsDBNull(dr(DB_TB_Account.SF_UserID)), Nothing, dr(DB_TB_Account.SF_UserID))

	End Sub

#End Region


End Class
