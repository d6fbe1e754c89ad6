''' <summary>
''' Holds one record of 39 loosely typed values: ID, Year, Description, BeginningBalance,
''' EndingBalance and F1 through F34, each behind a plain get/set property with no validation or
''' conversion. Values arrive through one of four constructors: empty, positional, from a DataRow,
''' or from a DataRowView. The two data constructors read columns by these exact names and turn
''' DBNull into Nothing, so callers afterwards test for Nothing rather than DBNull. Every field
''' except Description is Object, so the source's value type is kept boxed as is, and casting,
''' arithmetic and formatting are left to the caller. No Shared members exist, so instances share no
''' state.
''' </summary>
Public Class FinancialInterpretation_balanceEntity

    ''' <summary>
    ''' Typed as Object, so the value keeps whatever type the source supplied, for example a boxed
    ''' Integer from an integer column; callers must cast before using it as a number. Nothing means
    ''' the source held DBNull or no value was ever given.
    ''' </summary>
    Private _ID As Object
    Public Property ID() As Object
        Get
            Return _ID
        End Get
        Set(ByVal value As Object)
            _ID = value
        End Set
    End Property

    ''' <summary>
    ''' Object like the balance fields; nothing here limits its range or checks that it holds a
    ''' year.
    ''' </summary>
    Private _Year As Object
    Public Property Year() As Object
        Get
            Return _Year
        End Get
        Set(ByVal value As Object)
            _Year = value
        End Set
    End Property

    ''' <summary>
    ''' The only strongly typed field. When loaded from a row, the Object returned by IIf is
    ''' converted to String on assignment, so a non-text value such as 42 arrives as "42", while
    ''' DBNull arrives as Nothing rather than as text.
    ''' </summary>
    Private _Description As String
    Public Property Description() As String
        Get
            Return _Description
        End Get
        Set(ByVal value As String)
            _Description = value
        End Set
    End Property

    ''' <summary>
    ''' Stored independently of EndingBalance and F1 through F34; nothing in this class computes one
    ''' from the others or checks that they agree.
    ''' </summary>
    Private _BeginningBalance As Object
    Public Property BeginningBalance() As Object
        Get
            Return _BeginningBalance
        End Get
        Set(ByVal value As Object)
            _BeginningBalance = value
        End Set
    End Property

    ''' <summary>
    ''' Set only by a constructor or the setter; it is never derived from BeginningBalance, so the
    ''' two can disagree freely.
    ''' </summary>
    Private _EndingBalance As Object
    Public Property EndingBalance() As Object
        Get
            Return _EndingBalance
        End Get
        Set(ByVal value As Object)
            _EndingBalance = value
        End Set
    End Property

    ''' <summary>
    ''' F1 through F34 form a numbered block of 34 identical Object slots filled from the matching
    ''' F1 to F34 columns. Adding an F35 means a field, a property, a positional parameter and a
    ''' line in each of the two row constructors, all kept in the same numeric order.
    ''' </summary>
    Private _F1 As Object
    Public Property F1() As Object
        Get
            Return _F1
        End Get
        Set(ByVal value As Object)
            _F1 = value
        End Set
    End Property

    Private _F2 As Object
    Public Property F2() As Object
        Get
            Return _F2
        End Get
        Set(ByVal value As Object)
            _F2 = value
        End Set
    End Property

    Private _F3 As Object
    Public Property F3() As Object
        Get
            Return _F3
        End Get
        Set(ByVal value As Object)
            _F3 = value
        End Set
    End Property

    Private _F4 As Object
    Public Property F4() As Object
        Get
            Return _F4
        End Get
        Set(ByVal value As Object)
            _F4 = value
        End Set
    End Property

    Private _F5 As Object
    Public Property F5() As Object
        Get
            Return _F5
        End Get
        Set(ByVal value As Object)
            _F5 = value
        End Set
    End Property

    Private _F6 As Object
    Public Property F6() As Object
        Get
            Return _F6
        End Get
        Set(ByVal value As Object)
            _F6 = value
        End Set
    End Property

    Private _F7 As Object
    Public Property F7() As Object
        Get
            Return _F7
        End Get
        Set(ByVal value As Object)
            _F7 = value
        End Set
    End Property

    Private _F8 As Object
    Public Property F8() As Object
        Get
            Return _F8
        End Get
        Set(ByVal value As Object)
            _F8 = value
        End Set
    End Property

    Private _F9 As Object
    Public Property F9() As Object
        Get
            Return _F9
        End Get
        Set(ByVal value As Object)
            _F9 = value
        End Set
    End Property

    Private _F10 As Object
    Public Property F10() As Object
        Get
            Return _F10
        End Get
        Set(ByVal value As Object)
            _F10 = value
        End Set
    End Property

    Private _F11 As Object
    Public Property F11() As Object
        Get
            Return _F11
        End Get
        Set(ByVal value As Object)
            _F11 = value
        End Set
    End Property

    Private _F12 As Object
    Public Property F12() As Object
        Get
            Return _F12
        End Get
        Set(ByVal value As Object)
            _F12 = value
        End Set
    End Property

    Private _F13 As Object
    Public Property F13() As Object
        Get
            Return _F13
        End Get
        Set(ByVal value As Object)
            _F13 = value
        End Set
    End Property

    Private _F14 As Object
    Public Property F14() As Object
        Get
            Return _F14
        End Get
        Set(ByVal value As Object)
            _F14 = value
        End Set
    End Property

    Private _F15 As Object
    Public Property F15() As Object
        Get
            Return _F15
        End Get
        Set(ByVal value As Object)
            _F15 = value
        End Set
    End Property

    Private _F16 As Object
    Public Property F16() As Object
        Get
            Return _F16
        End Get
        Set(ByVal value As Object)
            _F16 = value
        End Set
    End Property

    Private _F17 As Object
    Public Property F17() As Object
        Get
            Return _F17
        End Get
        Set(ByVal value As Object)
            _F17 = value
        End Set
    End Property

    Private _F18 As Object
    Public Property F18() As Object
        Get
            Return _F18
        End Get
        Set(ByVal value As Object)
            _F18 = value
        End Set
    End Property

    Private _F19 As Object
    Public Property F19() As Object
        Get
            Return _F19
        End Get
        Set(ByVal value As Object)
            _F19 = value
        End Set
    End Property

    Private _F20 As Object
    Public Property F20() As Object
        Get
            Return _F20
        End Get
        Set(ByVal value As Object)
            _F20 = value
        End Set
    End Property

    Private _F21 As Object
    Public Property F21() As Object
        Get
            Return _F21
        End Get
        Set(ByVal value As Object)
            _F21 = value
        End Set
    End Property

    Private _F22 As Object
    Public Property F22() As Object
        Get
            Return _F22
        End Get
        Set(ByVal value As Object)
            _F22 = value
        End Set
    End Property

    Private _F23 As Object
    Public Property F23() As Object
        Get
            Return _F23
        End Get
        Set(ByVal value As Object)
            _F23 = value
        End Set
    End Property

    Private _F24 As Object
    Public Property F24() As Object
        Get
            Return _F24
        End Get
        Set(ByVal value As Object)
            _F24 = value
        End Set
    End Property

    Private _F25 As Object
    Public Property F25() As Object
        Get
            Return _F25
        End Get
        Set(ByVal value As Object)
            _F25 = value
        End Set
    End Property

    Private _F26 As Object
    Public Property F26() As Object
        Get
            Return _F26
        End Get
        Set(ByVal value As Object)
            _F26 = value
        End Set
    End Property

    Private _F27 As Object
    Public Property F27() As Object
        Get
            Return _F27
        End Get
        Set(ByVal value As Object)
            _F27 = value
        End Set
    End Property

    Private _F28 As Object
    Public Property F28() As Object
        Get
            Return _F28
        End Get
        Set(ByVal value As Object)
            _F28 = value
        End Set
    End Property

    Private _F29 As Object
    Public Property F29() As Object
        Get
            Return _F29
        End Get
        Set(ByVal value As Object)
            _F29 = value
        End Set
    End Property

    Private _F30 As Object
    Public Property F30() As Object
        Get
            Return _F30
        End Get
        Set(ByVal value As Object)
            _F30 = value
        End Set
    End Property

    Private _F31 As Object
    Public Property F31() As Object
        Get
            Return _F31
        End Get
        Set(ByVal value As Object)
            _F31 = value
        End Set
    End Property

    Private _F32 As Object
    Public Property F32() As Object
        Get
            Return _F32
        End Get
        Set(ByVal value As Object)
            _F32 = value
        End Set
    End Property

    Private _F33 As Object
    Public Property F33() As Object
        Get
            Return _F33
        End Get
        Set(ByVal value As Object)
            _F33 = value
        End Set
    End Property

    ''' <summary>
    ''' Last numbered slot; the positional constructor ends with its parameter, and both row
    ''' constructors expect an "F34" column, so a source with fewer numbered columns cannot be
    ''' loaded through them.
    ''' </summary>
    Private _F34 As Object
    Public Property F34() As Object
        Get
            Return _F34
        End Get
        Set(ByVal value As Object)
            _F34 = value
        End Set
    End Property

    ''' <summary>
    ''' Leaves every field Nothing, so an instance built this way is filled only through the
    ''' properties, for example with a With {...} object initializer.
    ''' </summary>
    Public Sub New()

    End Sub

    ''' <summary>
    ''' Assigns all 39 values by position, in the order the properties are declared: ID, Year,
    ''' Description, the two balances, then F1 to F34. Because every argument except Description is
    ''' Object, swapping two arguments still compiles, so a call that passes F2 before F1 silently
    ''' stores them in each other's slots.
    ''' </summary>
    Public Sub New(ByVal _ID As Object, ByVal _year As Object, ByVal _description As String, ByVal _beginningBalance As Object, ByVal _endingBalance As Object, ByVal _f1 As Object, ByVal _f2 As Object, ByVal _f3 As Object, ByVal _f4 As Object, ByVal _f5 As Object, ByVal _f6 As Object, ByVal _f7 As Object, ByVal _f8 As Object, ByVal _f9 As Object, ByVal _f10 As Object, ByVal _f11 As Object, ByVal _f12 As Object, ByVal _f13 As Object, ByVal _f14 As Object, ByVal _f15 As Object, ByVal _f16 As Object, ByVal _f17 As Object, ByVal _f18 As Object, ByVal _f19 As Object, ByVal _f20 As Object, ByVal _f21 As Object, ByVal _f22 As Object, ByVal _f23 As Object, ByVal _f24 As Object, ByVal _f25 As Object, ByVal _f26 As Object, ByVal _f27 As Object, ByVal _f28 As Object, ByVal _f29 As Object, ByVal _f30 As Object, ByVal _f31 As Object, ByVal _f32 As Object, ByVal _f33 As Object, ByVal _f34 As Object)
        ' Visual Basic ignores case, so each parameter (_ID here, and also _year, _f1 and the
        ' rest) hides the field of the same name. The Me. prefix is what makes each line write the
        ' field; without it the parameter would be assigned to itself and that field would stay
        ' Nothing.
        Me._ID = _ID
        Me._Year = _year
        Me._Description = _description
        Me._BeginningBalance = _beginningBalance
        Me._EndingBalance = _endingBalance
        Me._F1 = _f1
        Me._F2 = _f2
        Me._F3 = _f3
        Me._F4 = _f4
        Me._F5 = _f5
        Me._F6 = _f6
        Me._F7 = _f7
        Me._F8 = _f8
        Me._F9 = _f9
        Me._F10 = _f10
        Me._F11 = _f11
        Me._F12 = _f12
        Me._F13 = _f13
        Me._F14 = _f14
        Me._F15 = _f15
        Me._F16 = _f16
        Me._F17 = _f17
        Me._F18 = _f18
        Me._F19 = _f19
        Me._F20 = _f20
        Me._F21 = _f21
        Me._F22 = _f22
        Me._F23 = _f23
        Me._F24 = _f24
        Me._F25 = _f25
        Me._F26 = _f26
        Me._F27 = _f27
        Me._F28 = _f28
        Me._F29 = _f29
        Me._F30 = _f30
        Me._F31 = _f31
        Me._F32 = _f32
        Me._F33 = _f33
        Me._F34 = _f34
    End Sub

    '--- Alternative constructor --- 
    ' --------------------------------- Constructor
    Public Sub New(ByVal dr As DataRow)

        ' Each line reads its column by name, so the row's table must contain ID, Year,
        ' Description, BeginningBalance, EndingBalance and F1 through F34; a missing name makes
        ' the DataRow indexer throw ArgumentException and no object is created. Reading a deleted
        ' row's current values also throws, so deleted rows must be skipped before calling. IIf is
        ' an ordinary function, so both the IsDBNull test and the second dr("ID") read run before
        ' it picks a result.
        _ID = IIf(IsDBNull(dr("ID")), Nothing, dr("ID"))
        _Year = IIf(IsDBNull(dr("Year")), Nothing, dr("Year"))
        ' For example, a DBNull Description yields Nothing, so code such as Description.Length
        ' must check for Nothing first.
        _Description = IIf(IsDBNull(dr("Description")), Nothing, dr("Description"))
        _BeginningBalance = IIf(IsDBNull(dr("BeginningBalance")), Nothing, dr("BeginningBalance"))
        ' Worked case: BeginningBalance holding Decimal 1500.25 and EndingBalance holding DBNull
        ' give a boxed Decimal 1500.25 and Nothing, so a caller comparing the two must handle the
        ' Nothing before any arithmetic.
        _EndingBalance = IIf(IsDBNull(dr("EndingBalance")), Nothing, dr("EndingBalance"))
        _F1 = IIf(IsDBNull(dr("F1")), Nothing, dr("F1"))
        _F2 = IIf(IsDBNull(dr("F2")), Nothing, dr("F2"))
        _F3 = IIf(IsDBNull(dr("F3")), Nothing, dr("F3"))
        _F4 = IIf(IsDBNull(dr("F4")), Nothing, dr("F4"))
        _F5 = IIf(IsDBNull(dr("F5")), Nothing, dr("F5"))
        _F6 = IIf(IsDBNull(dr("F6")), Nothing, dr("F6"))
        _F7 = IIf(IsDBNull(dr("F7")), Nothing, dr("F7"))
        _F8 = IIf(IsDBNull(dr("F8")), Nothing, dr("F8"))
        _F9 = IIf(IsDBNull(dr("F9")), Nothing, dr("F9"))
        _F10 = IIf(IsDBNull(dr("F10")), Nothing, dr("F10"))
        _F11 = IIf(IsDBNull(dr("F11")), Nothing, dr("F11"))
        _F12 = IIf(IsDBNull(dr("F12")), Nothing, dr("F12"))
        _F13 = IIf(IsDBNull(dr("F13")), Nothing, dr("F13"))
        _F14 = IIf(IsDBNull(dr("F14")), Nothing, dr("F14"))
        _F15 = IIf(IsDBNull(dr("F15")), Nothing, dr("F15"))
        _F16 = IIf(IsDBNull(dr("F16")), Nothing, dr("F16"))
        _F17 = IIf(IsDBNull(dr("F17")), Nothing, dr("F17"))
        _F18 = IIf(IsDBNull(dr("F18")), Nothing, dr("F18"))
        _F19 = IIf(IsDBNull(dr("F19")), Nothing, dr("F19"))
        _F20 = IIf(IsDBNull(dr("F20")), Nothing, dr("F20"))
        _F21 = IIf(IsDBNull(dr("F21")), Nothing, dr("F21"))
        _F22 = IIf(IsDBNull(dr("F22")), Nothing, dr("F22"))
        _F23 = IIf(IsDBNull(dr("F23")), Nothing, dr("F23"))
        _F24 = IIf(IsDBNull(dr("F24")), Nothing, dr("F24"))
        _F25 = IIf(IsDBNull(dr("F25")), Nothing, dr("F25"))
        _F26 = IIf(IsDBNull(dr("F26")), Nothing, dr("F26"))
        _F27 = IIf(IsDBNull(dr("F27")), Nothing, dr("F27"))
        _F28 = IIf(IsDBNull(dr("F28")), Nothing, dr("F28"))
        _F29 = IIf(IsDBNull(dr("F29")), Nothing, dr("F29"))
        _F30 = IIf(IsDBNull(dr("F30")), Nothing, dr("F30"))
        _F31 = IIf(IsDBNull(dr("F31")), Nothing, dr("F31"))
        _F32 = IIf(IsDBNull(dr("F32")), Nothing, dr("F32"))
        _F33 = IIf(IsDBNull(dr("F33")), Nothing, dr("F33"))
        ' This column list must stay in step with the DataRowView constructor below, which repeats
        ' the same 39 reads; a name changed in one and not the other makes the two loading paths
        ' fill different fields.
        _F34 = IIf(IsDBNull(dr("F34")), Nothing, dr("F34"))

    End Sub


    '--- Alternative constructor --- 
    ' --------------------------------- Constructor
    Public Sub New(ByVal dr As DataRowView)


        ' Same mapping as the DataRow constructor, but read through a DataRowView, so a row taken
        ' from a DataView can be turned into an entity directly. The view's indexer returns the
        ' row version the view exposes, so during an edit on the view the proposed value is read
        ' rather than the stored one. A column name the view's table lacks throws here as well.
        _ID = IIf(IsDBNull(dr("ID")), Nothing, dr("ID"))
        _Year = IIf(IsDBNull(dr("Year")), Nothing, dr("Year"))
        ' Same implicit conversion as the DataRow path: a non-text value becomes its string form
        ' and DBNull becomes Nothing.
        _Description = IIf(IsDBNull(dr("Description")), Nothing, dr("Description"))
        _BeginningBalance = IIf(IsDBNull(dr("BeginningBalance")), Nothing, dr("BeginningBalance"))
        _EndingBalance = IIf(IsDBNull(dr("EndingBalance")), Nothing, dr("EndingBalance"))
        _F1 = IIf(IsDBNull(dr("F1")), Nothing, dr("F1"))
        _F2 = IIf(IsDBNull(dr("F2")), Nothing, dr("F2"))
        _F3 = IIf(IsDBNull(dr("F3")), Nothing, dr("F3"))
        _F4 = IIf(IsDBNull(dr("F4")), Nothing, dr("F4"))
        _F5 = IIf(IsDBNull(dr("F5")), Nothing, dr("F5"))
        _F6 = IIf(IsDBNull(dr("F6")), Nothing, dr("F6"))
        _F7 = IIf(IsDBNull(dr("F7")), Nothing, dr("F7"))
        _F8 = IIf(IsDBNull(dr("F8")), Nothing, dr("F8"))
        _F9 = IIf(IsDBNull(dr("F9")), Nothing, dr("F9"))
        _F10 = IIf(IsDBNull(dr("F10")), Nothing, dr("F10"))
        _F11 = IIf(IsDBNull(dr("F11")), Nothing, dr("F11"))
        _F12 = IIf(IsDBNull(dr("F12")), Nothing, dr("F12"))
        _F13 = IIf(IsDBNull(dr("F13")), Nothing, dr("F13"))
        _F14 = IIf(IsDBNull(dr("F14")), Nothing, dr("F14"))
        _F15 = IIf(IsDBNull(dr("F15")), Nothing, dr("F15"))
        _F16 = IIf(IsDBNull(dr("F16")), Nothing, dr("F16"))
        _F17 = IIf(IsDBNull(dr("F17")), Nothing, dr("F17"))
        _F18 = IIf(IsDBNull(dr("F18")), Nothing, dr("F18"))
        _F19 = IIf(IsDBNull(dr("F19")), Nothing, dr("F19"))
        _F20 = IIf(IsDBNull(dr("F20")), Nothing, dr("F20"))
        _F21 = IIf(IsDBNull(dr("F21")), Nothing, dr("F21"))
        _F22 = IIf(IsDBNull(dr("F22")), Nothing, dr("F22"))
        _F23 = IIf(IsDBNull(dr("F23")), Nothing, dr("F23"))
        _F24 = IIf(IsDBNull(dr("F24")), Nothing, dr("F24"))
        _F25 = IIf(IsDBNull(dr("F25")), Nothing, dr("F25"))
        _F26 = IIf(IsDBNull(dr("F26")), Nothing, dr("F26"))
        _F27 = IIf(IsDBNull(dr("F27")), Nothing, dr("F27"))
        _F28 = IIf(IsDBNull(dr("F28")), Nothing, dr("F28"))
        _F29 = IIf(IsDBNull(dr("F29")), Nothing, dr("F29"))
        _F30 = IIf(IsDBNull(dr("F30")), Nothing, dr("F30"))
        _F31 = IIf(IsDBNull(dr("F31")), Nothing, dr("F31"))
        _F32 = IIf(IsDBNull(dr("F32")), Nothing, dr("F32"))
        _F33 = IIf(IsDBNull(dr("F33")), Nothing, dr("F33"))
        ' After this read all 39 fields are set and no further check runs, so a row whose numbered
        ' columns are all DBNull yields an entity whose F1 to F34 are all Nothing, matching one
        ' built with the empty constructor in those slots.
        _F34 = IIf(IsDBNull(dr("F34")), Nothing, dr("F34"))

    End Sub

End Class
