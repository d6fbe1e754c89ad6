''' <summary>
''' Holds a ProductID, a Year and twelve values App01 to App12, all except ProductID typed Object so
''' they keep whatever type they were given. An instance can be created empty, built from a
''' positional argument list in the order productID, year, app01 through app12, or filled from a
''' DataRow or DataRowView. The row overloads use identical column names and replace each DBNull
''' with Nothing, and every listed column must exist in the table or the lookup throws. Properties
''' read and write the fields directly, with no conversion or checks.
''' </summary>
Public Class Tool_balanceEntity
    Private mProductID As String
    Private mYear As Object
    Private mApp01 As Object
    Private mApp02 As Object
    Private mApp03 As Object
    Private mApp04 As Object
    Private mApp05 As Object
    Private mApp06 As Object
    Private mApp07 As Object
    Private mApp08 As Object
    Private mApp09 As Object
    Private mApp10 As Object
    Private mApp11 As Object
    Private mApp12 As Object

    Public Sub New()
    End Sub
    Public Sub New(ByVal _productID As String, ByVal _year As Object, ByVal _app01 As Object, ByVal _app02 As Object, ByVal _app03 As Object, ByVal _app04 As Object, ByVal _app05 As Object, ByVal _app06 As Object, ByVal _app07 As Object, ByVal _app08 As Object, ByVal _app09 As Object, ByVal _app10 As Object, ByVal _app11 As Object, ByVal _app12 As Object)
        Me.mProductID = _productID
        Me.mYear = _year
        Me.mApp01 = _app01
        Me.mApp02 = _app02
        Me.mApp03 = _app03
        Me.mApp04 = _app04
        Me.mApp05 = _app05
        Me.mApp06 = _app06
        Me.mApp07 = _app07
        Me.mApp08 = _app08
        Me.mApp09 = _app09
        Me.mApp10 = _app10
        Me.mApp11 = _app11
        Me.mApp12 = _app12
    End Sub

    Public Sub New(ByVal dr As System.Data.DataRow)
        Me.mProductID = IIf(IsDBNull(dr.Item("ProductID")), Nothing, dr.Item("ProductID"))
        Me.mYear = IIf(IsDBNull(dr.Item("Year")), Nothing, dr.Item("Year"))
        Me.mApp01 = IIf(IsDBNull(dr.Item("App01")), Nothing, dr.Item("App01"))
        Me.mApp02 = IIf(IsDBNull(dr.Item("App02")), Nothing, dr.Item("App02"))
        Me.mApp03 = IIf(IsDBNull(dr.Item("App03")), Nothing, dr.Item("App03"))
        Me.mApp04 = IIf(IsDBNull(dr.Item("App04")), Nothing, dr.Item("App04"))
        Me.mApp05 = IIf(IsDBNull(dr.Item("App05")), Nothing, dr.Item("App05"))
        Me.mApp06 = IIf(IsDBNull(dr.Item("App06")), Nothing, dr.Item("App06"))
        Me.mApp07 = IIf(IsDBNull(dr.Item("App07")), Nothing, dr.Item("App07"))
        Me.mApp08 = IIf(IsDBNull(dr.Item("App08")), Nothing, dr.Item("App08"))
        Me.mApp09 = IIf(IsDBNull(dr.Item("App09")), Nothing, dr.Item("App09"))
        Me.mApp10 = IIf(IsDBNull(dr.Item("App10")), Nothing, dr.Item("App10"))
        Me.mApp11 = IIf(IsDBNull(dr.Item("App11")), Nothing, dr.Item("App11"))
        Me.mApp12 = IIf(IsDBNull(dr.Item("App12")), Nothing, dr.Item("App12"))
    End Sub
    Public Sub New(ByVal dr As System.Data.DataRowView)
        Me.mProductID = IIf(IsDBNull(dr.Item("ProductID")), Nothing, dr.Item("ProductID"))
        Me.mYear = IIf(IsDBNull(dr.Item("Year")), Nothing, dr.Item("Year"))
        Me.mApp01 = IIf(IsDBNull(dr.Item("App01")), Nothing, dr.Item("App01"))
        Me.mApp02 = IIf(IsDBNull(dr.Item("App02")), Nothing, dr.Item("App02"))
        Me.mApp03 = IIf(IsDBNull(dr.Item("App03")), Nothing, dr.Item("App03"))
        Me.mApp04 = IIf(IsDBNull(dr.Item("App04")), Nothing, dr.Item("App04"))
        Me.mApp05 = IIf(IsDBNull(dr.Item("App05")), Nothing, dr.Item("App05"))
        Me.mApp06 = IIf(IsDBNull(dr.Item("App06")), Nothing, dr.Item("App06"))
        Me.mApp07 = IIf(IsDBNull(dr.Item("App07")), Nothing, dr.Item("App07"))
        Me.mApp08 = IIf(IsDBNull(dr.Item("App08")), Nothing, dr.Item("App08"))
        Me.mApp09 = IIf(IsDBNull(dr.Item("App09")), Nothing, dr.Item("App09"))
        Me.mApp10 = IIf(IsDBNull(dr.Item("App10")), Nothing, dr.Item("App10"))
        Me.mApp11 = IIf(IsDBNull(dr.Item("App11")), Nothing, dr.Item("App11"))
        Me.mApp12 = IIf(IsDBNull(dr.Item("App12")), Nothing, dr.Item("App12"))
    End Sub


#Region "Public Properties"

    Public Property ProductID() As String
        Get
            Return mProductID
        End Get
        Set(ByVal Value As String)
            mProductID = Value
        End Set
    End Property

    Public Property Year() As Object
        Get
            Return mYear
        End Get
        Set(ByVal Value As Object)
            mYear = Value
        End Set
    End Property

    Public Property App01() As Object
        Get
            Return mApp01
        End Get
        Set(ByVal Value As Object)
            mApp01 = Value
        End Set
    End Property

    Public Property App02() As Object
        Get
            Return mApp02
        End Get
        Set(ByVal Value As Object)
            mApp02 = Value
        End Set
    End Property

    Public Property App03() As Object
        Get
            Return mApp03
        End Get
        Set(ByVal Value As Object)
            mApp03 = Value
        End Set
    End Property

    Public Property App04() As Object
        Get
            Return mApp04
        End Get
        Set(ByVal Value As Object)
            mApp04 = Value
        End Set
    End Property

    Public Property App05() As Object
        Get
            Return mApp05
        End Get
        Set(ByVal Value As Object)
            mApp05 = Value
        End Set
    End Property

    Public Property App06() As Object
        Get
            Return mApp06
        End Get
        Set(ByVal Value As Object)
            mApp06 = Value
        End Set
    End Property

    Public Property App07() As Object
        Get
            Return mApp07
        End Get
        Set(ByVal Value As Object)
            mApp07 = Value
        End Set
    End Property

    Public Property App08() As Object
        Get
            Return mApp08
        End Get
        Set(ByVal Value As Object)
            mApp08 = Value
        End Set
    End Property

    Public Property App09() As Object
        Get
            Return mApp09
        End Get
        Set(ByVal Value As Object)
            mApp09 = Value
        End Set
    End Property

    Public Property App10() As Object
        Get
            Return mApp10
        End Get
        Set(ByVal Value As Object)
            mApp10 = Value
        End Set
    End Property

    Public Property App11() As Object
        Get
            Return mApp11
        End Get
        Set(ByVal Value As Object)
            mApp11 = Value
        End Set
    End Property

    Public Property App12() As Object
        Get
            Return mApp12
        End Get
        Set(ByVal Value As Object)
            mApp12 = Value
        End Set
    End Property


#End Region

End Class
