' Holds one export type record as an id, a name and a note. The record is filled either from
' explicit arguments or from a DataRow or DataRowView, where any DBNull cell becomes Nothing. The
' properties only read and write those three fields, with no checks.
Option Explicit On
Imports System.Data.SqlClient

Public Class ExportTypeEntity
    Private _id As Object
    Private _name As String
    Private _note As String


    Sub New()

    End Sub

    Sub New(ByVal _ID As Object, ByVal _name As String, ByVal _note As String)
        Me._id = _ID
        Me._name = _name
        Me._note = _note
    End Sub

    Sub New(ByVal dr As DataRow)
        ' IIf evaluates both of its arguments, so the cell is read even when it is DBNull. A
        ' missing column makes the row indexer throw, and the whole constructor fails.
        Me._id = IIf(IsDBNull(dr(g.ID)), Nothing, dr(g.ID))
        Me._name = IIf(IsDBNull(dr(g.Name)), Nothing, dr(g.Name))
        Me._note = IIf(IsDBNull(dr(g.NT)), Nothing, dr(g.NT))
    End Sub

    Sub New(ByVal dr As DataRowView)
        Me._id = IIf(IsDBNull(dr(g.ID)), Nothing, dr(g.ID))
        Me._name = IIf(IsDBNull(dr(g.Name)), Nothing, dr(g.Name))
        Me._note = IIf(IsDBNull(dr(g.NT)), Nothing, dr(g.NT))
    End Sub
    'variables
    Public Property ID() As Object
        Get
            Return Me._id
        End Get
        Set(ByVal value As Object)
            Me._id = value
        End Set
    End Property

    Public Property Name() As String
        Get

            Return Me._name
        End Get
        Set(ByVal value As String)
            Me._name = value
        End Set
    End Property

    Public Property Note() As String
        Get
            Return Me._note
        End Get
        Set(ByVal value As String)
            Me._note = value
        End Set
    End Property
End Class
