' Pairs an account ID with a detail-1 ID. The DataRow constructor copies both columns and turns
' database nulls into Nothing.
Imports System.Data

Public Class AccDt1Entity

#Region " Private Members "

	Private _AccountID As String = String.Empty
	Private _Detail1ID As String = String.Empty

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

#End Region


#Region " Constructors "

	Public Sub New()

		' Do nothing

	End Sub


	Public Sub New(ByVal AccountID As String, ByVal Detail1ID As String)

		_AccountID = AccountID
		_Detail1ID = Detail1ID

	End Sub


	Public Sub New(ByVal dr As DataRow)

		' Uses the same column-name constants as the three-ID entity, so the row must carry those
		' two columns or the indexer throws.
		_AccountID = IIf(IsDBNull(dr(DB_TB_AccDt1Dt2.SF_AccountID)), Nothing, dr(DB_TB_AccDt1Dt2.SF_AccountID))
		_Detail1ID = IIf(IsDBNull(dr(DB_TB_AccDt1Dt2.SF_Dt1ID)), Nothing, dr(DB_TB_AccDt1Dt2.SF_Dt1ID))

	End Sub

#End Region


End Class
