''' <summary>
''' Holds one entry record in memory: a month and year, a description, a debit account and a credit
''' account each with two detail values, a rate, two amounts, and the user and update time.
''' Instances come from the parameterless constructor, a fifteen-argument constructor, or a DataRow
''' or DataRowView. The row overloads read each field's column through IIf and map DBNull to
''' Nothing. The properties do no checking, so nothing here relates debit to credit or rate to the
''' amounts.
''' </summary>
Public Class FA_depEntriesEntity
    Dim _ID As String
    ''' <summary>
    ''' Month and year are Object rather than Integer, so a DBNull column stays Nothing instead of
    ''' becoming 0, and the stored type is whatever the source held.
    ''' </summary>
    Dim _month As Object
    Dim _year As Object
    Dim _description As String
    Dim _debitAccount As String
    Dim _debitDetail1 As String
    Dim _debitDetail2 As String
    Dim _creditAccount As String
    Dim _creditDetail1 As String
    Dim _creditDetail2 As String
    Dim _rate As Object
    Dim _amount As Object
    Dim _amount2 As Object
    Dim _userID As String
    Dim _updateTime As Date

    Public Sub New()

    End Sub
    ''' <summary>
    ''' The arguments are positional, and several neighbours share a type, such as the six account
    ''' and detail strings. Swapping two of them still compiles and silently stores the wrong
    ''' values.
    ''' </summary>
    Public Sub New(ByVal _ID As String, ByVal _month As Object, ByVal _year As Object, ByVal _description As String, ByVal _debitAccount As String, ByVal _debitDetail1 As String, ByVal _debitDetail2 As String, ByVal _creditAccount As String, ByVal _creditDetail1 As String, ByVal _creditDetail2 As String, ByVal _rate As Object, ByVal _amount As Object, ByVal _amount2 As Object, ByVal _userID As String, ByVal _updateTime As Date)
        Me._ID = _ID
        Me._month = _month
        Me._year = _year
        Me._description = _description
        Me._debitAccount = _debitAccount
        Me._debitDetail1 = _debitDetail1
        Me._debitDetail2 = _debitDetail2

        Me._creditAccount = _creditAccount
        Me._creditDetail1 = _creditDetail1
        Me._creditDetail2 = _creditDetail2

        Me._rate = _rate
        Me._amount = _amount
        Me._amount2 = _amount2
        Me._userID = _userID
        Me._updateTime = _updateTime
    End Sub
    Public Sub New(ByVal dr As DataRow)

        ' The ID, amount, user and update-time fields use the same g.ar arguments as the other
        ' entity classes. IIf evaluates both branches, so each column is read twice, and a missing
        ' column throws ArgumentException from the indexer.
        Me._ID = IIf(IsDBNull(dr(g.ar(1581549708))), Nothing, dr(g.ar(1581549708)))
        Me._month = IIf(IsDBNull(dr(g.ar(1581550936))), Nothing, dr(g.ar(1581550936)))
        Me._year = IIf(IsDBNull(dr(g.ar(1581550397))), Nothing, dr(g.ar(1581550397)))
        Me._description = IIf(IsDBNull(dr(g.ar(1581550932))), Nothing, dr(g.ar(1581550932)))
        ' Account and detail values go into String fields. A non-string column value is converted
        ' implicitly, and a value that cannot be converted throws InvalidCastException during
        ' construction.
        Me._debitAccount = IIf(IsDBNull(dr(g.ar(1581550959))), Nothing, dr(g.ar(1581550959)))
        Me._debitDetail1 = IIf(IsDBNull(dr(g.ar(1581550994))), Nothing, dr(g.ar(1581550994)))
        Me._debitDetail2 = IIf(IsDBNull(dr(g.ar(1581550981))), Nothing, dr(g.ar(1581550981)))

        Me._creditAccount = IIf(IsDBNull(dr(g.ar(1581551016))), Nothing, dr(g.ar(1581551016)))
        Me._creditDetail1 = IIf(IsDBNull(dr(g.ar(1581551068))), Nothing, dr(g.ar(1581551068)))
        Me._creditDetail2 = IIf(IsDBNull(dr(g.ar(1581551040))), Nothing, dr(g.ar(1581551040)))

        ' Rate and both amounts keep the source's boxed numeric type. A row with a Decimal rate of
        ' 0.1 and an amount of 1200 yields Rate 0.1 and Amount 1200 unchanged; no field is
        ' computed from another.
        Me._rate = IIf(IsDBNull(dr(g.ar(1581550964))), Nothing, dr(g.ar(1581550964)))
        Me._amount = IIf(IsDBNull(dr(g.ar(1581551551))), Nothing, dr(g.ar(1581551551)))
        Me._amount2 = IIf(IsDBNull(dr(g.ar(1581550918))), Nothing, dr(g.ar(1581550918)))
        Me._userID = IIf(IsDBNull(dr(g.ar(1581549819))), Nothing, dr(g.ar(1581549819)))
        ' A DBNull update time is stored as the default Date value, because a Date field cannot
        ' hold Nothing.
        Me._updateTime = IIf(IsDBNull(dr(g.ar(1581549770))), Nothing, dr(g.ar(1581549770)))
    End Sub
    ''' <summary>
    ''' Mirrors the DataRow overload line for line. The two must stay in step; otherwise an entity
    ''' built from a view and one built from its row would differ.
    ''' </summary>
    Public Sub New(ByVal dr As DataRowView)

        Me._ID = IIf(IsDBNull(dr(g.ar(1581549708))), Nothing, dr(g.ar(1581549708)))
        Me._month = IIf(IsDBNull(dr(g.ar(1581550936))), Nothing, dr(g.ar(1581550936)))
        Me._year = IIf(IsDBNull(dr(g.ar(1581550397))), Nothing, dr(g.ar(1581550397)))
        Me._description = IIf(IsDBNull(dr(g.ar(1581550932))), Nothing, dr(g.ar(1581550932)))
        Me._debitAccount = IIf(IsDBNull(dr(g.ar(1581550959))), Nothing, dr(g.ar(1581550959)))
        Me._debitDetail1 = IIf(IsDBNull(dr(g.ar(1581550994))), Nothing, dr(g.ar(1581550994)))
        Me._debitDetail2 = IIf(IsDBNull(dr(g.ar(1581550981))), Nothing, dr(g.ar(1581550981)))

        Me._creditAccount = IIf(IsDBNull(dr(g.ar(1581551016))), Nothing, dr(g.ar(1581551016)))
        Me._creditDetail1 = IIf(IsDBNull(dr(g.ar(1581551068))), Nothing, dr(g.ar(1581551068)))
        Me._creditDetail2 = IIf(IsDBNull(dr(g.ar(1581551040))), Nothing, dr(g.ar(1581551040)))

        Me._rate = IIf(IsDBNull(dr(g.ar(1581550964))), Nothing, dr(g.ar(1581550964)))
        Me._amount = IIf(IsDBNull(dr(g.ar(1581551551))), Nothing, dr(g.ar(1581551551)))
        Me._amount2 = IIf(IsDBNull(dr(g.ar(1581550918))), Nothing, dr(g.ar(1581550918)))
        Me._userID = IIf(IsDBNull(dr(g.ar(1581549819))), Nothing, dr(g.ar(1581549819)))
        Me._updateTime = IIf(IsDBNull(dr(g.ar(1581549770))), Nothing, dr(g.ar(1581549770)))
    End Sub
    Public Property ID() As String
        Get
            Return Me._ID
        End Get
        Set(ByVal Value As String)
            Me._ID = Value
        End Set
    End Property


    Public Property Month() As Object
        Get
            Return Me._month
        End Get
        Set(ByVal Value As Object)
            Me._month = Value
        End Set
    End Property


    Public Property Year() As Object
        Get
            Return Me._year
        End Get
        Set(ByVal Value As Object)
            Me._year = Value
        End Set
    End Property


    Public Property Description() As String
        Get
            Return Me._description
        End Get
        Set(ByVal Value As String)
            Me._description = Value
        End Set
    End Property


    Public Property DebitAccount() As String
        Get
            Return Me._debitAccount
        End Get
        Set(ByVal Value As String)
            Me._debitAccount = Value
        End Set
    End Property


    Public Property DebitDetail1() As String
        Get
            Return Me._debitDetail1
        End Get
        Set(ByVal Value As String)
            Me._debitDetail1 = Value
        End Set
    End Property

    Public Property DebitDetail2() As String
        Get
            Return Me._debitDetail2
        End Get
        Set(ByVal Value As String)
            Me._debitDetail2 = Value
        End Set
    End Property

    Public Property CreditAccount() As String
        Get
            Return Me._creditAccount
        End Get
        Set(ByVal Value As String)
            Me._creditAccount = Value
        End Set
    End Property


    Public Property CreditDetail1() As String
        Get
            Return Me._creditDetail1
        End Get
        Set(ByVal Value As String)
            Me._creditDetail1 = Value
        End Set
    End Property

    Public Property CreditDetail2() As String
        Get
            Return Me._creditDetail2
        End Get
        Set(ByVal Value As String)
            Me._creditDetail2 = Value
        End Set
    End Property


    ''' <summary>
    ''' The Object setter accepts any value, including a string, so the rate's real type is only
    ''' known when it is read and cast.
    ''' </summary>
    Public Property Rate() As Object
        Get
            Return Me._rate
        End Get
        Set(ByVal Value As Object)
            Me._rate = Value
        End Set
    End Property


    Public Property Amount() As Object
        Get
            Return Me._amount
        End Get
        Set(ByVal Value As Object)
            Me._amount = Value
        End Set
    End Property


    ''' <summary>
    ''' Amount2 is filled from its own column, separate from Amount, and is not derived from Amount
    ''' or from Rate.
    ''' </summary>
    Public Property Amount2() As Object
        Get
            Return Me._amount2
        End Get
        Set(ByVal Value As Object)
            Me._amount2 = Value
        End Set
    End Property


    Public Property UserID() As String
        Get
            Return Me._userID
        End Get
        Set(ByVal Value As String)
            Me._userID = Value
        End Set
    End Property


    ''' <summary>
    ''' Setting other properties does not touch UpdateTime, so it keeps its old value until it is
    ''' set explicitly.
    ''' </summary>
    Public Property UpdateTime() As Date
        Get
            Return Me._updateTime
        End Get
        Set(ByVal Value As Date)
            Me._updateTime = Value
        End Set
    End Property


End Class
