' Holds one record of six values, an integer ID and five strings. The record is either filled from
' a DataRow or DataRowView, with each database null turned into the field's default, or built
' empty and then set through the properties.
Imports VELRIVIA.AppTools
Public Class ObjectGroupEntity


    Public Sub New()
    End Sub

    ''' <summary>
    ''' IIf evaluates both of its branches before choosing, so each column is read twice and a key
    ''' the row lacks throws an exception. A null column yields Nothing, which the String fields
    ''' keep as Nothing.
    ''' </summary>
    Public Sub New(ByVal dr As Data.DataRow)

        ' Nothing converted to Integer is 0, so a null ID and a stored 0 give the same mID. A
        ' non-null value is converted from Object on assignment and throws if it is not numeric.
        mID = IIf(IsDBNull(dr(g.ar(1581549708))), Nothing, dr(g.ar(1581549708)))
        mName = IIf(IsDBNull(dr(g.ar(1581549701))), Nothing, dr(g.ar(1581549701)))
        mName2 = IIf(IsDBNull(dr(g.ar(1581549744))), Nothing, dr(g.ar(1581549744)))
        mNote = IIf(IsDBNull(dr(g.ar(1581551532))), Nothing, dr(g.ar(1581551532)))
        mPrefix = IIf(IsDBNull(dr(g.ar(1581554811))), Nothing, dr(g.ar(1581554811)))
        mAccCodeString = IIf(IsDBNull(dr(g.ar(1581554792))), Nothing, dr(g.ar(1581554792)))

    End Sub

    ''' <summary>
    ''' Maps the same keys to the same fields as the DataRow constructor, but reads through the
    ''' view, which returns the row version the view exposes. A key change must be made in both
    ''' constructors.
    ''' </summary>
    Public Sub New(ByVal dr As Data.DataRowView)

        mID = IIf(IsDBNull(dr(g.ar(1581549708))), Nothing, dr(g.ar(1581549708)))
        mName = IIf(IsDBNull(dr(g.ar(1581549701))), Nothing, dr(g.ar(1581549701)))
        mName2 = IIf(IsDBNull(dr(g.ar(1581549744))), Nothing, dr(g.ar(1581549744)))
        mNote = IIf(IsDBNull(dr(g.ar(1581551532))), Nothing, dr(g.ar(1581551532)))
        mPrefix = IIf(IsDBNull(dr(g.ar(1581554811))), Nothing, dr(g.ar(1581554811)))
        mAccCodeString = IIf(IsDBNull(dr(g.ar(1581554792))), Nothing, dr(g.ar(1581554792)))

    End Sub

#Region "khai báo biến"
    ''' <summary>
    ''' An instance built with the empty constructor has ID 0 and Nothing in every String field.
    ''' </summary>
    Private mID As Integer
    Private mName As String
    Private mName2 As String
    Private mPrefix As String
    Private mNote As String
    Private mAccCodeString As String
#End Region

#Region "khai báo thuộc tính"
    ''' <summary>
    ''' Returns 0 both for a null source column and for an unset ID.
    ''' </summary>
    Public Property ID() As Integer
        Get
            Return mID
        End Get
        Set(ByVal Value As Integer)
            mID = Value
        End Set
    End Property

    Public Property Name() As String
        Get
            Return mName
        End Get
        Set(ByVal Value As String)
            mName = Value
        End Set
    End Property

    Public Property Name2() As String
        Get
            Return mName2
        End Get
        Set(ByVal Value As String)
            mName2 = Value
        End Set
    End Property

    Public Property Prefix() As String
        Get
            Return mPrefix
        End Get
        Set(value As String)
            mPrefix = value
        End Set
    End Property

    Public Property Note() As String
        Get
            Return mNote
        End Get
        Set(ByVal Value As String)
            mNote = Value
        End Set
    End Property

    Public Property AccCodeString() As String
        Get
            Return mAccCodeString
        End Get
        Set(ByVal Value As String)
            mAccCodeString = Value
        End Set
    End Property
#End Region

End Class
