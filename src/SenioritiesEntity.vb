' Holds one seniority band read from a DataRow, keeping ID and the month bounds as Object so their
' stored type passes through unchanged.
Imports System.Data

Public Class SenioritiesEntity

#Region "-Constructors-"
    Public Sub New()
    End Sub

    Public Sub New(ByVal dr As DataRow)
        Me.ID = IIf(IsDBNull(dr(g.ar(1581549708))), Nothing, dr(g.ar(1581549708)))
        Me.Name = IIf(IsDBNull(dr(g.ar(1581549701))), Nothing, dr(g.ar(1581549701)))
        ' A null month bound becomes Nothing, so callers can tell a missing bound from a stored
        ' zero.
        Me.FromMonth = IIf(IsDBNull(dr(g.ar(1581553239))), Nothing, dr(g.ar(1581553239)))
        Me.ToMonth = IIf(IsDBNull(dr(g.ar(1581553223))), Nothing, dr(g.ar(1581553223)))
    End Sub
#End Region

#Region "-Properties-"
    Public Property ID() As Object
    Public Property Name() As String
    Public Property FromMonth() As Object
    Public Property ToMonth() As Object
#End Region

End Class
