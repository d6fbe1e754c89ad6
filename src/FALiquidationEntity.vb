' Holds one liquidation record: its ID, number, date and the FAID it refers to. The record is
' filled from constructor arguments, from properties, or from a data row or row view whose columns
' share those names, with database nulls turned into Nothing.
Imports Microsoft.VisualBasic

Public Class FALiquidationEntity



    Private mID As String
    Private mNumber As String
    Private mDate As Date
    Private mFAID As String

    Public Sub New()

    End Sub

    Public Sub New(ByVal _ID As String, ByVal _number As String, ByVal _date As Date, ByVal _FAID As String)
        mID = _ID
        mNumber = _number
        mDate = _date
        mFAID = _FAID
    End Sub

    Public Sub New(ByVal dr As DataRow)
        mID = IIf(IsDBNull(dr("ID")), Nothing, dr("ID"))
        mNumber = IIf(IsDBNull(dr("Number")), Nothing, dr("Number"))
        ' Assigning Nothing to a Date field gives the default Date value, so a null Date column
        ' can't be told apart from that default afterwards.
        mDate = IIf(IsDBNull(dr("Date")), Nothing, dr("Date"))
        mFAID = IIf(IsDBNull(dr("FAID")), Nothing, dr("FAID"))
    End Sub

    ''' <summary>
    ''' Mirrors the DataRow constructor for rows reached through a DataView.
    ''' </summary>
    Public Sub New(ByVal dr As DataRowView)
        mID = IIf(IsDBNull(dr("ID")), Nothing, dr("ID"))
        mNumber = IIf(IsDBNull(dr("Number")), Nothing, dr("Number"))
        mDate = IIf(IsDBNull(dr("Date")), Nothing, dr("Date"))
        mFAID = IIf(IsDBNull(dr("FAID")), Nothing, dr("FAID"))
    End Sub


    Public Property ID() As String
        Get
            Return mID
        End Get
        Set(ByVal Value As String)
            mID = Value
        End Set
    End Property

    Public Property Number() As String
        Get
            Return mNumber
        End Get
        Set(ByVal Value As String)
            mNumber = Value
        End Set
    End Property

    ''' <summary>
    ''' The brackets let the property use the reserved word Date as its name, so callers simply
    ''' write entity.Date.
    ''' </summary>
    Public Property [Date]() As Date
        Get
            Return mDate
        End Get
        Set(ByVal Value As Date)
            mDate = Value
        End Set
    End Property

    Public Property FAID() As String
        Get
            Return mFAID
        End Get
        Set(ByVal Value As String)
            mFAID = Value
        End Set
    End Property

End Class
