' Describes one apportionment type by ID, name and note. It is built from arguments, or from a
' DataRow or DataRowView with database nulls mapped to Nothing.
Imports System.Data

Public Class ApportionTypeEntity

#Region " Private Members "

	''' <summary>
	''' Object-typed, so it holds whatever type the ID column supplies, and a null ID stays Nothing.
	''' </summary>
	Private _ID As Object
	Private _name As String
	Private _note As String

#End Region


#Region " Public Properties "

	Public Property ID() As Object
		Get
			Return _ID
		End Get
		Set(ByVal Value As Object)
			_ID = Value
		End Set
	End Property


	Public Property Name() As String
		Get
			Return _name
		End Get
		Set(ByVal Value As String)
			_name = Value
		End Set
	End Property


	Public Property Note() As String
		Get
			Return _note
		End Get
		Set(ByVal Value As String)
			_note = Value
		End Set
	End Property

#End Region


#Region " Constructors "

	Public Sub New()

		' Do nothing

	End Sub


	Public Sub New(ByVal _ID As Object, ByVal _name As String, ByVal _note As String)

		Me._ID = _ID
		Me._name = _name
		Me._note = _note

	End Sub


	Public Sub New(ByVal dr As DataRow)

		' IIf evaluates both branches, so each column is indexed twice. A missing column throws
		' before any later field is set.
		Me._ID = IIf(IsDBNull(dr(DB_TB_ApportionType.SF_ID)), Nothing, dr(DB_TB_ApportionType.SF_ID))
		Me._name = IIf(IsDBNull(dr(DB_TB_ApportionType.SF_Name)), Nothing, dr(DB_TB_ApportionType.SF_Name))
		Me._note = IIf(IsDBNull(dr(DB_TB_ApportionType.SF_Note)), Nothing, dr(DB_TB_ApportionType.SF_Note))

	End Sub


	''' <summary>
	''' Reads the same three column constants as the DataRow overload, through the view's indexer.
	''' </summary>
	Public Sub New(ByVal dr As DataRowView)

		Me._ID = IIf(IsDBNull(dr(DB_TB_ApportionType.SF_ID)), Nothing, dr(DB_TB_ApportionType.SF_ID))
		Me._name = IIf(IsDBNull(dr(DB_TB_ApportionType.SF_Name)), Nothing, dr(DB_TB_ApportionType.SF_Name))
		Me._note = IIf(IsDBNull(dr(DB_TB_ApportionType.SF_Note)), Nothing, dr(DB_TB_ApportionType.SF_Note))

	End Sub

#End Region


End Class
