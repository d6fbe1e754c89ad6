' Holds one account, detail-1 and detail-2 ID triple as a plain in-memory record. It can be filled
' by the parameterless constructor, from three arguments, or from a DataRow whose null columns
' become Nothing.
Imports System.Data

Public Class AccDt1Dt2Entity

#Region " Private Members "

	''' <summary>
	''' The fields start as empty strings, but only the parameterless constructor is sure to keep
	''' them non-null, since the other constructors may store Nothing.
	''' </summary>
	Private _AccountID As String = String.Empty
	Private _Detail1ID As String = String.Empty
	Private _Detail2ID As String = String.Empty

#End Region


#Region " Public Properties "

	Public Property AccountID() As String
		Get
			Return _AccountID
		End Get
		Set(ByVal Value As String)
			_AccountID = Value
		End Set
	End Property


	Public Property Detail1ID() As String
		Get
			Return _Detail1ID
		End Get
		Set(ByVal Value As String)
			_Detail1ID = Value
		End Set
	End Property


	Public Property Detail2ID() As String
		Get
			Return _Detail2ID
		End Get
		Set(ByVal Value As String)
			_Detail2ID = Value
		End Set
	End Property

#End Region


#Region " Constructors "

	Public Sub New()

		' Do nothing

	End Sub


	Public Sub New(ByVal AccountID As String, ByVal Detail1ID As String, ByVal Detail2ID As String)

		_AccountID = AccountID
		_Detail1ID = Detail1ID
		_Detail2ID = Detail2ID

	End Sub


	Public Sub New(ByVal dr As DataRow)

		' A DBNull column yields Nothing, not String.Empty. IIf evaluates both branches, so each
		' column is indexed twice, even when it is null.
		_AccountID = IIf(IsDBNull(dr(DB_TB_AccDt1Dt2.SF_AccountID)), Nothing, dr(DB_TB_AccDt1Dt2.SF_AccountID))
		_Detail1ID = IIf(IsDBNull(dr(DB_TB_AccDt1Dt2.SF_Dt1ID)), Nothing, dr(DB_TB_AccDt1Dt2.SF_Dt1ID))
		_Detail2ID = IIf(IsDBNull(dr(DB_TB_AccDt1Dt2.SF_Dt2ID)), Nothing, dr(DB_TB_AccDt1Dt2.SF_Dt2ID))

	End Sub

#End Region


End Class
