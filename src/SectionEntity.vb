' Holds one section record copied from a DataRow, turning database nulls into Nothing so callers
' test Is Nothing instead of DBNull.
Imports System.Data

Public Class SectionEntity

#Region "-Constructors-"
    Public Sub New()
    End Sub

    Public Sub New(ByVal dr As DataRow)
        ' IIf evaluates both branches, so each column is read twice, and a non-null value is
        ' converted implicitly to the String property.
        Me.ID = IIf(IsDBNull(dr(g.ar(1581549708))), Nothing, dr(g.ar(1581549708)))
        Me.Name = IIf(IsDBNull(dr(g.ar(1581549701))), Nothing, dr(g.ar(1581549701)))
        Me.Note = IIf(IsDBNull(dr(g.ar(1581552626))), Nothing, dr(g.ar(1581552626)))
        Me.UnitPriceSalary = IIf(IsDBNull(dr(g.ar(1581553159))), Nothing, dr(g.ar(1581553159)))
    End Sub
#End Region

#Region "-Properties-"
    Public Property ID() As String
    Public Property Name() As String
    Public Property Note() As String
    Public Property UnitPriceSalary() As Object
#End Region

End Class
