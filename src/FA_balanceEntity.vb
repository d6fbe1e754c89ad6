' Carries a string FAID, a year value and twelve values Dep01 to Dep12; every field except FAID is
' held as an untyped Object. An instance is built empty, from fourteen explicit arguments in field
' order, or from a DataRow or DataRowView where each DBNull cell becomes Nothing. The properties
' pass values straight to and from the fields without checks, so callers convert the Object values
' themselves.
Imports System.Data.SqlClient
Public Class FA_balanceEntity
    ''' <summary>
    ''' This is the only typed field. When loading from a row, a non-null cell is converted to
    ''' String, which throws if that cell's type has no such conversion.
    ''' </summary>
    Private _FAID As String
    Private _year As Object
    ''' <summary>
    ''' Because each dep field is Object, it keeps the loaded cell's own type, such as a boxed
    ''' Decimal. A DBNull cell is stored as Nothing rather than zero.
    ''' </summary>
    Private _dep01 As Object
    Private _dep02 As Object
    Private _dep03 As Object
    Private _dep04 As Object
    Private _dep05 As Object
    Private _dep06 As Object
    Private _dep07 As Object
    Private _dep08 As Object
    Private _dep09 As Object
    Private _dep10 As Object
    Private _dep11 As Object
    Private _dep12 As Object


    ''' <summary>
    ''' Leaves every field as Nothing until it is set through the properties.
    ''' </summary>
    Sub New()

    End Sub

    ''' <summary>
    ''' Arguments map onto the fields in declaration order: FAID, then year, then Dep01 to Dep12.
    ''' Because all but the first are Object, swapping two arguments still compiles and stores the
    ''' values in the wrong fields.
    ''' </summary>
    Sub New(ByVal _FAID As String _
            , ByVal _year As Object _
            , ByVal _dep01 As Object _
            , ByVal _dep02 As Object _
            , ByVal _dep03 As Object _
            , ByVal _dep04 As Object _
            , ByVal _dep05 As Object _
            , ByVal _dep06 As Object _
            , ByVal _dep07 As Object _
            , ByVal _dep08 As Object _
            , ByVal _dep09 As Object _
            , ByVal _dep10 As Object _
            , ByVal _dep11 As Object _
            , ByVal _dep12 As Object _
            )
        Me._FAID = _FAID
        Me._year = _year
        Me._dep01 = _dep01
        Me._dep02 = _dep02
        Me._dep03 = _dep03
        Me._dep04 = _dep04
        Me._dep05 = _dep05
        Me._dep06 = _dep06
        Me._dep07 = _dep07
        Me._dep08 = _dep08
        Me._dep09 = _dep09
        Me._dep10 = _dep10
        Me._dep11 = _dep11
        Me._dep12 = _dep12

    End Sub

    ''' <summary>
    ''' Reads fourteen cells from dr. The DataRowView constructor repeats the same mapping, so the
    ''' two must be changed together.
    ''' </summary>
    Sub New(ByVal dr As DataRow)
        ' IIf evaluates both branches, so the cell is read even when it is DBNull. The Object that
        ' IIf returns is then converted to String for _FAID.
        Me._FAID = IIf(IsDBNull(dr(g.FAID)), Nothing, dr(g.FAID))
        Me._year = IIf(IsDBNull(dr(g.YE)), Nothing, dr(g.YE))
        ' For example, a Dep01 cell holding DBNull leaves _dep01 as Nothing, while a cell holding
        ' 0 stores a boxed 0, so the two cases stay distinguishable.
        Me._dep01 = IIf(IsDBNull(dr(g.Dep01)), Nothing, dr(g.Dep01))
        Me._dep02 = IIf(IsDBNull(dr(g.Dep02)), Nothing, dr(g.Dep02))
        Me._dep03 = IIf(IsDBNull(dr(g.Dep03)), Nothing, dr(g.Dep03))
        Me._dep04 = IIf(IsDBNull(dr(g.Dep04)), Nothing, dr(g.Dep04))
        Me._dep05 = IIf(IsDBNull(dr(g.Dep05)), Nothing, dr(g.Dep05))
        Me._dep06 = IIf(IsDBNull(dr(g.Dep06)), Nothing, dr(g.Dep06))
        Me._dep07 = IIf(IsDBNull(dr(g.Dep07)), Nothing, dr(g.Dep07))
        Me._dep08 = IIf(IsDBNull(dr(g.Dep08)), Nothing, dr(g.Dep08))
        Me._dep09 = IIf(IsDBNull(dr(g.Dep09)), Nothing, dr(g.Dep09))
        Me._dep10 = IIf(IsDBNull(dr(g.Dep10)), Nothing, dr(g.Dep10))
        Me._dep11 = IIf(IsDBNull(dr(g.Dep11)), Nothing, dr(g.Dep11))
        Me._dep12 = IIf(IsDBNull(dr(g.Dep12)), Nothing, dr(g.Dep12))
    End Sub

    ''' <summary>
    ''' Performs the same fourteen reads as the DataRow constructor, but through the view. The
    ''' values therefore come from the row version that the view exposes.
    ''' </summary>
    Sub New(ByVal dr As DataRowView)
        Me._FAID = IIf(IsDBNull(dr(g.FAID)), Nothing, dr(g.FAID))
        Me._year = IIf(IsDBNull(dr(g.YE)), Nothing, dr(g.YE))
        Me._dep01 = IIf(IsDBNull(dr(g.Dep01)), Nothing, dr(g.Dep01))
        Me._dep02 = IIf(IsDBNull(dr(g.Dep02)), Nothing, dr(g.Dep02))
        Me._dep03 = IIf(IsDBNull(dr(g.Dep03)), Nothing, dr(g.Dep03))
        Me._dep04 = IIf(IsDBNull(dr(g.Dep04)), Nothing, dr(g.Dep04))
        Me._dep05 = IIf(IsDBNull(dr(g.Dep05)), Nothing, dr(g.Dep05))
        Me._dep06 = IIf(IsDBNull(dr(g.Dep06)), Nothing, dr(g.Dep06))
        Me._dep07 = IIf(IsDBNull(dr(g.Dep07)), Nothing, dr(g.Dep07))
        Me._dep08 = IIf(IsDBNull(dr(g.Dep08)), Nothing, dr(g.Dep08))
        Me._dep09 = IIf(IsDBNull(dr(g.Dep09)), Nothing, dr(g.Dep09))
        Me._dep10 = IIf(IsDBNull(dr(g.Dep10)), Nothing, dr(g.Dep10))
        Me._dep11 = IIf(IsDBNull(dr(g.Dep11)), Nothing, dr(g.Dep11))
        Me._dep12 = IIf(IsDBNull(dr(g.Dep12)), Nothing, dr(g.Dep12))
    End Sub


    'variables
    Public Property FAID() As String
        Get
            Return Me._FAID
        End Get
        Set(ByVal value As String)
            Me._FAID = value
        End Set
    End Property

    Public Property Year() As Object
        Get

            Return Me._year
        End Get
        Set(ByVal value As Object)
            Me._year = value
        End Set
    End Property

    ''' <summary>
    ''' Each Dep property returns exactly what was stored, including Nothing for a DBNull cell, so
    ''' arithmetic on it needs a Nothing check first.
    ''' </summary>
    Public Property Dep01() As Object
        Get
            Return Me._dep01
        End Get
        Set(ByVal value As Object)
            Me._dep01 = value
        End Set
    End Property

    Public Property Dep02() As Object
        Get
            Return Me._dep02
        End Get
        Set(ByVal value As Object)
            Me._dep02 = value
        End Set
    End Property

    Public Property Dep03() As Object
        Get
            Return Me._dep03
        End Get
        Set(ByVal value As Object)
            Me._dep03 = value
        End Set
    End Property

    Public Property Dep04() As Object
        Get
            Return Me._dep04
        End Get
        Set(ByVal value As Object)
            Me._dep04 = value
        End Set
    End Property

    Public Property Dep05() As Object
        Get
            Return Me._dep05
        End Get
        Set(ByVal value As Object)
            Me._dep05 = value
        End Set
    End Property

    Public Property Dep06() As Object
        Get
            Return Me._dep06
        End Get
        Set(ByVal value As Object)
            Me._dep06 = value
        End Set
    End Property

    Public Property Dep07() As Object
        Get
            Return Me._dep07
        End Get
        Set(ByVal value As Object)
            Me._dep07 = value
        End Set
    End Property

    Public Property Dep08() As Object
        Get
            Return Me._dep08
        End Get
        Set(ByVal value As Object)
            Me._dep08 = value
        End Set
    End Property

    Public Property Dep09() As Object
        Get
            Return Me._dep09
        End Get
        Set(ByVal value As Object)
            Me._dep09 = value
        End Set
    End Property

    Public Property Dep10() As Object
        Get
            Return Me._dep10
        End Get
        Set(ByVal value As Object)
            Me._dep10 = value
        End Set
    End Property

    Public Property Dep11() As Object
        Get
            Return Me._dep11
        End Get
        Set(ByVal value As Object)
            Me._dep11 = value
        End Set
    End Property

    ''' <summary>
    ''' Adding another value would need a new field, a constructor argument, a line in both row
    ''' constructors and a property like this one.
    ''' </summary>
    Public Property Dep12() As Object
        Get
            Return Me._dep12
        End Get
        Set(ByVal value As Object)
            Me._dep12 = value
        End Set
    End Property


End Class
