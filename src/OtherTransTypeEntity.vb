''' <summary>
''' Holds the ID, name and note of one record and fills them either from explicit values or from a
''' DataRow or DataRowView, turning DBNull into Nothing through IIf with columns found via g.ar. The
''' parameterless constructor leaves all three fields Nothing. The three-argument form relies on
''' Visual Basic names being case-insensitive, so _name and _note are the parameters and Me selects
''' the fields.
''' </summary>
Public Class OtherTransTypeEntity
	Private _ID As Object
	Private _Name As String
	Private _Note As String


	Sub New()

	End Sub

	Sub New(ByVal _ID As Object, ByVal _name As String, ByVal _note As String)
		Me._ID = _ID
		Me._Name = _Name
		Me._Note = _Note
	End Sub

	Public Sub New(ByVal dr As DataRow)
		Me._ID = IIf(IsDBNull(dr(g.ar(1581549708))), Nothing, dr(g.ar(1581549708)))
		Me._Name = IIf(IsDBNull(dr(g.ar(1581549701))), Nothing, dr(g.ar(1581549701)))
		Me._Note = IIf(IsDBNull(dr(g.ar(1581551532))), Nothing, dr(g.ar(1581551532)))

	End Sub

	Public Sub New(ByVal dr As DataRowView)
		Me._ID = IIf(IsDBNull(dr(g.ar(1581549708))), Nothing, dr(g.ar(1581549708)))
		Me._Name = IIf(IsDBNull(dr(g.ar(1581549701))), Nothing, dr(g.ar(1581549701)))
		Me._Note = IIf(IsDBNull(dr(g.ar(1581551532))), Nothing, dr(g.ar(1581551532)))

	End Sub

	Public Property ID() As Object
		Get
			Return Me._ID
		End Get
		Set(ByVal Value As Object)
			Me._ID = Value
		End Set
	End Property

	Public Property Name() As String
		Get
			Return Me._Name
		End Get
		Set(ByVal Value As String)
			Me._Name = Value
		End Set
	End Property

	Public Property Note() As String
		Get
			Return Me._Note
		End Get
		Set(ByVal Value As String)
			Me._Note = Value
		End Set
	End Property

End Class
