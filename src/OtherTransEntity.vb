' Holds the values of one record, which include two sets of sign, number and date fields, a
' currency and exchange rate, an object ID with its name and address, and update data, and fills
' them from ADO.NET rows. An instance can start empty with today's dates, take explicit values, or
' be read from a DataRow or DataRowView whose columns are found through g.ar with fixed numeric
' keys. After construction every field is reached only through a plain read/write property that
' does no checks, so a field the chosen constructor leaves empty stays empty until a caller sets
' it.
Imports Microsoft.VisualBasic.DateAndTime

Public Class OtherTransEntity
	Private _ID As String
	''' <summary>
	''' Typed Object, like _ExRate and _Status, so it keeps whatever type the row or caller
	''' supplies, or Nothing when the column is DBNull.
	''' </summary>
	Private _TransTypeID As Object
	Private _Sign As String
	Private _Sign2 As String
	Private _Number As String
	Private _Number2 As String
	''' <summary>
	''' Date fields are value types, so a DBNull column cannot make them Nothing and they take the
	''' Date default value instead.
	''' </summary>
	Private _Date As Date
	Private _Date2 As Date
	Private _CurrencyID As String
	Private _ExRate As Object
	Private _ObjectID As String
	Private _ObjectName As String
	Private _ObjectAddress As String
	Private _Description As String
	Private _Doccument As String
	Private _UpdateTime As Date
	Private _UserID As String
	Private _Status As Object
	Private _RootID As String
	''' <summary>
	''' Boolean, so a DBNull column leaves it False rather than unset.
	''' </summary>
	Private _Autogeny As Boolean
	''' <summary>
	''' Filled only by the row-based constructors and the property, because the twenty-argument
	''' constructor has no parameter for it.
	''' </summary>
	Private _AppVoucherID As String

	''' <summary>
	''' Sets the three date fields to today with the time cut to midnight, so a new record is dated
	''' before any value is set, and Now comes from the imported DateAndTime module. String and
	''' Object fields stay Nothing and Autogeny stays False.
	''' </summary>
	Sub New()
		_UpdateTime = Now.Date
		_Date = Now.Date
		_Date2 = Now.Date
	End Sub

	''' <summary>
	''' Copies each argument straight into its field with no checks, and Me selects the field
	''' because the parameters share the fields' names. Dates are taken as given here, so passing
	''' Nothing for them yields the Date default, not today.
	''' </summary>
	Sub New(ByVal _ID As String, ByVal _TransTypeID As Object, ByVal _Sign As String, ByVal _Sign2 As String, ByVal _Number As String, ByVal _Number2 As String, ByVal _Date As Date, ByVal _Date2 As Date, ByVal _CurrencyID As String, ByVal _ExRate As Object, ByVal _ObjectID As String, ByVal _ObjectName As String, ByVal _ObjectAddress As String, ByVal _Description As String, ByVal _Doccument As String, ByVal _UpdateTime As Date, ByVal _UserID As String, ByVal _Status As Object, ByVal _RootID As String, ByVal _Autogeny As Boolean)
		Me._ID = _ID
		Me._TransTypeID = _TransTypeID
		Me._Sign = _Sign
		Me._Sign2 = _Sign2
		Me._Number = _Number
		Me._Number2 = _Number2
		Me._Date = _Date
		Me._Date2 = _Date2
		Me._CurrencyID = _CurrencyID
		Me._ExRate = _ExRate
		Me._ObjectID = _ObjectID
		Me._ObjectName = _ObjectName
		Me._ObjectAddress = _ObjectAddress
		Me._Description = _Description
		Me._Doccument = _Doccument
		Me._UpdateTime = _UpdateTime
		Me._UserID = _UserID
		Me._Status = _Status
		Me._RootID = _RootID
		Me._Autogeny = _Autogeny

	End Sub

	''' <summary>
	''' Reads each column through the name g.ar returns for a fixed number and turns DBNull into
	''' Nothing. IIf evaluates both branches, so each column is read twice, and its Object result is
	''' converted implicitly on assignment. A DBNull gives the Date default in the Date column,
	''' False in Autogeny and Nothing in ExRate. A non-null value that cannot be converted throws
	''' InvalidCastException.
	''' </summary>
	Public Sub New(ByVal dr As DataRow)
		Me._ID = IIf(IsDBNull(dr(g.ar(1581549708))), Nothing, dr(g.ar(1581549708)))
		Me._TransTypeID = IIf(IsDBNull(dr(g.ar(1581552500))), Nothing, dr(g.ar(1581552500)))
		Me._Sign = IIf(IsDBNull(dr(g.ar(1581551290))), Nothing, dr(g.ar(1581551290)))
		Me._Sign2 = IIf(IsDBNull(dr(g.ar(1581549440))), Nothing, dr(g.ar(1581549440)))
		Me._Number = IIf(IsDBNull(dr(g.ar(1581549459))), Nothing, dr(g.ar(1581549459)))
		Me._Number2 = IIf(IsDBNull(dr(g.ar(1581549500))), Nothing, dr(g.ar(1581549500)))
		Me._Date = IIf(IsDBNull(dr(g.ar(1581550663))), Nothing, dr(g.ar(1581550663)))
		Me._Date2 = IIf(IsDBNull(dr(g.ar(1581549482))), Nothing, dr(g.ar(1581549482)))
		Me._CurrencyID = IIf(IsDBNull(dr(g.ar(1581550348))), Nothing, dr(g.ar(1581550348)))
		Me._ExRate = IIf(IsDBNull(dr(g.ar(1581549478))), Nothing, dr(g.ar(1581549478)))
		Me._ObjectID = IIf(IsDBNull(dr(g.ar(1581549523))), Nothing, dr(g.ar(1581549523)))
		Me._ObjectName = IIf(IsDBNull(dr(g.ar(1581549506))), Nothing, dr(g.ar(1581549506)))
		Me._ObjectAddress = IIf(IsDBNull(dr(g.ar(1581549555))), Nothing, dr(g.ar(1581549555)))
		Me._Description = IIf(IsDBNull(dr(g.ar(1581550932))), Nothing, dr(g.ar(1581550932)))
		Me._Doccument = IIf(IsDBNull(dr(g.ar(1581549114))), Nothing, dr(g.ar(1581549114)))
		Me._UpdateTime = IIf(IsDBNull(dr(g.ar(1581549770))), Nothing, dr(g.ar(1581549770)))
		Me._UserID = IIf(IsDBNull(dr(g.ar(1581549819))), Nothing, dr(g.ar(1581549819)))
		Me._Status = IIf(IsDBNull(dr(g.ar(1581551572))), Nothing, dr(g.ar(1581551572)))
		Me._RootID = IIf(IsDBNull(dr(g.ar(1581549235))), Nothing, dr(g.ar(1581549235)))
		Me._Autogeny = IIf(IsDBNull(dr(g.ar(1581553747))), Nothing, dr(g.ar(1581553747)))
		Me._AppVoucherID = IIf(IsDBNull(dr(g.ar(1581552486))), Nothing, dr(g.ar(1581552486)))

	End Sub

	''' <summary>
	''' Uses the same mapping as the DataRow form, column for column with the same g.ar keys, but
	''' reads through the view's indexer. A column added or renamed in one constructor has to be
	''' changed in the other as well.
	''' </summary>
	Public Sub New(ByVal dr As DataRowView)
		Me._ID = IIf(IsDBNull(dr(g.ar(1581549708))), Nothing, dr(g.ar(1581549708)))
		Me._TransTypeID = IIf(IsDBNull(dr(g.ar(1581552500))), Nothing, dr(g.ar(1581552500)))
		Me._Sign = IIf(IsDBNull(dr(g.ar(1581551290))), Nothing, dr(g.ar(1581551290)))
		Me._Sign2 = IIf(IsDBNull(dr(g.ar(1581549440))), Nothing, dr(g.ar(1581549440)))
		Me._Number = IIf(IsDBNull(dr(g.ar(1581549459))), Nothing, dr(g.ar(1581549459)))
		Me._Number2 = IIf(IsDBNull(dr(g.ar(1581549500))), Nothing, dr(g.ar(1581549500)))
		Me._Date = IIf(IsDBNull(dr(g.ar(1581550663))), Nothing, dr(g.ar(1581550663)))
		Me._Date2 = IIf(IsDBNull(dr(g.ar(1581549482))), Nothing, dr(g.ar(1581549482)))
		Me._CurrencyID = IIf(IsDBNull(dr(g.ar(1581550348))), Nothing, dr(g.ar(1581550348)))
		Me._ExRate = IIf(IsDBNull(dr(g.ar(1581549478))), Nothing, dr(g.ar(1581549478)))
		Me._ObjectID = IIf(IsDBNull(dr(g.ar(1581549523))), Nothing, dr(g.ar(1581549523)))
		Me._ObjectName = IIf(IsDBNull(dr(g.ar(1581549506))), Nothing, dr(g.ar(1581549506)))
		Me._ObjectAddress = IIf(IsDBNull(dr(g.ar(1581549555))), Nothing, dr(g.ar(1581549555)))
		Me._Description = IIf(IsDBNull(dr(g.ar(1581550932))), Nothing, dr(g.ar(1581550932)))
		Me._Doccument = IIf(IsDBNull(dr(g.ar(1581549114))), Nothing, dr(g.ar(1581549114)))
		Me._UpdateTime = IIf(IsDBNull(dr(g.ar(1581549770))), Nothing, dr(g.ar(1581549770)))
		Me._UserID = IIf(IsDBNull(dr(g.ar(1581549819))), Nothing, dr(g.ar(1581549819)))
		Me._Status = IIf(IsDBNull(dr(g.ar(1581551572))), Nothing, dr(g.ar(1581551572)))
		Me._RootID = IIf(IsDBNull(dr(g.ar(1581549235))), Nothing, dr(g.ar(1581549235)))
		Me._Autogeny = IIf(IsDBNull(dr(g.ar(1581553747))), Nothing, dr(g.ar(1581553747)))
		Me._AppVoucherID = IIf(IsDBNull(dr(g.ar(1581552486))), Nothing, dr(g.ar(1581552486)))

	End Sub

	Public Property ID() As String
		Get
			Return _ID
		End Get
		Set(ByVal Value As String)
			_ID = Value
		End Set
	End Property

	Public Property TransTypeID() As Object
		Get
			Return _TransTypeID
		End Get
		Set(ByVal Value As Object)
			_TransTypeID = Value
		End Set
	End Property

	Public Property Sign() As String
		Get
			Return _Sign
		End Get
		Set(ByVal Value As String)
			_Sign = Value
		End Set
	End Property

	Public Property Sign2() As String
		Get
			Return _Sign2
		End Get
		Set(ByVal Value As String)
			_Sign2 = Value
		End Set
	End Property

	Public Property Number() As String
		Get
			Return _Number
		End Get
		Set(ByVal Value As String)
			_Number = Value
		End Set
	End Property

	Public Property Number2() As String
		Get
			Return _Number2
		End Get
		Set(ByVal Value As String)
			_Number2 = Value
		End Set
	End Property

	''' <summary>
	''' Escaped with brackets because Date is a Visual Basic keyword and type name.
	''' </summary>
	Public Property [Date]() As Date
		Get
			Return _Date
		End Get
		Set(ByVal Value As Date)
			_Date = Value
		End Set
	End Property

	Public Property Date2() As Date
		Get
			Return _Date2
		End Get
		Set(ByVal Value As Date)
			_Date2 = Value
		End Set
	End Property

	Public Property CurrencyID() As String
		Get
			Return _CurrencyID
		End Get
		Set(ByVal Value As String)
			_CurrencyID = Value
		End Set
	End Property

	''' <summary>
	''' Returns the raw value from construction, which may be Nothing or any type the row held, so
	''' callers must convert it before doing arithmetic.
	''' </summary>
	Public Property ExRate() As Object
		Get
			Return _ExRate
		End Get
		Set(ByVal Value As Object)
			_ExRate = Value
		End Set
	End Property

	Public Property ObjectID() As String
		Get
			Return _ObjectID
		End Get
		Set(ByVal Value As String)
			_ObjectID = Value
		End Set
	End Property

	Public Property ObjectName() As String
		Get
			Return _ObjectName
		End Get
		Set(ByVal Value As String)
			_ObjectName = Value
		End Set
	End Property

	Public Property ObjectAddress() As String
		Get
			Return _ObjectAddress
		End Get
		Set(ByVal Value As String)
			_ObjectAddress = Value
		End Set
	End Property

	Public Property Description() As String
		Get
			Return _Description
		End Get
		Set(ByVal Value As String)
			_Description = Value
		End Set
	End Property

	Public Property Doccument() As String
		Get
			Return _Doccument
		End Get
		Set(ByVal Value As String)
			_Doccument = Value
		End Set
	End Property

	''' <summary>
	''' Holds today at midnight after the parameterless constructor, or the row's value, or the Date
	''' default when that column was DBNull.
	''' </summary>
	Public Property UpdateTime() As Date
		Get
			Return _UpdateTime
		End Get
		Set(ByVal Value As Date)
			_UpdateTime = Value
		End Set
	End Property

	Public Property UserID() As String
		Get
			Return _UserID
		End Get
		Set(ByVal Value As String)
			_UserID = Value
		End Set
	End Property

	Public Property Status() As Object
		Get
			Return _Status
		End Get
		Set(ByVal Value As Object)
			_Status = Value
		End Set
	End Property

	Public Property RootID() As String
		Get
			Return _RootID
		End Get
		Set(ByVal Value As String)
			_RootID = Value
		End Set
	End Property

	''' <summary>
	''' Reads False both when it was set so and when the source column was DBNull, and the two cases
	''' cannot be told apart here.
	''' </summary>
	Public Property Autogeny() As Boolean
		Get
			Return _Autogeny
		End Get
		Set(ByVal Value As Boolean)
			_Autogeny = Value
		End Set
	End Property

	Public Property AppVoucherID() As String
		Get
			Return _AppVoucherID
		End Get
		Set(ByVal Value As String)
			_AppVoucherID = Value
		End Set
	End Property

End Class
