' Holds one record of yearly figures keyed by a store ID and a product ID, with a year value and
' twelve numbered slots for each of four series: quantity, amount, price and total. An instance is
' filled in one of three ways: create it empty and set properties, pass all 51 values to the
' positional constructor in a fixed order, or copy a DataRow or DataRowView whose columns carry
' the same names as the properties. Only the row-based constructors turn database nulls into
' Nothing. No member reads one field to compute another, so the four series are independent and
' any consistency between them depends on whoever fills the object.
Option Explicit On
Option Strict On

''' <summary>
''' Plain data holder whose 51 fields are each exposed through a read/write property with no
''' validation, conversion or change notification, so a setter stores exactly what it is given.
''' </summary>
Public Class WipEntity


#Region " Constructors "

	''' <summary>
	''' Leaves every field as Nothing; callers using this constructor must set each property they
	''' need, because an unset slot stays Nothing rather than becoming zero.
	''' </summary>
	Public Sub New()
	End Sub

	''' <summary>
	''' Takes the store ID, product ID and year, then the twelve quantity slots, the twelve amount
	''' slots, the twelve price slots and the twelve total slots, all in numeric order. Every figure
	''' is typed Object, so the compiler cannot catch a misplaced argument: passing the amount
	''' values where the price values belong compiles and silently swaps the two series. Values are
	''' stored as passed with no null mapping, so a DBNull.Value argument stays DBNull here, unlike
	''' in the row-based constructors.
	''' </summary>
	Public Sub New( _
		ByVal _storeID As String, _
		ByVal _productID As String, _
		ByVal _year As Object, _
		ByVal _qty01 As Object, _
		ByVal _qty02 As Object, _
		ByVal _qty03 As Object, _
		ByVal _qty04 As Object, _
		ByVal _qty05 As Object, _
		ByVal _qty06 As Object, _
		ByVal _qty07 As Object, _
		ByVal _qty08 As Object, _
		ByVal _qty09 As Object, _
		ByVal _qty10 As Object, _
		ByVal _qty11 As Object, _
		ByVal _qty12 As Object, _
		ByVal _amt01 As Object, _
		ByVal _amt02 As Object, _
		ByVal _amt03 As Object, _
		ByVal _amt04 As Object, _
		ByVal _amt05 As Object, _
		ByVal _amt06 As Object, _
		ByVal _amt07 As Object, _
		ByVal _amt08 As Object, _
		ByVal _amt09 As Object, _
		ByVal _amt10 As Object, _
		ByVal _amt11 As Object, _
		ByVal _amt12 As Object, _
		ByVal _price01 As Object, _
		ByVal _price02 As Object, _
		ByVal _price03 As Object, _
		ByVal _price04 As Object, _
		ByVal _price05 As Object, _
		ByVal _price06 As Object, _
		ByVal _price07 As Object, _
		ByVal _price08 As Object, _
		ByVal _price09 As Object, _
		ByVal _price10 As Object, _
		ByVal _price11 As Object, _
		ByVal _price12 As Object, _
		ByVal _total01 As Object, _
		ByVal _total02 As Object, _
		ByVal _total03 As Object, _
		ByVal _total04 As Object, _
		ByVal _total05 As Object, _
		ByVal _total06 As Object, _
		ByVal _total07 As Object, _
		ByVal _total08 As Object, _
		ByVal _total09 As Object, _
		ByVal _total10 As Object, _
		ByVal _total11 As Object, _
		ByVal _total12 As Object _
		)

		' Each field receives the parameter with the matching name and number, so the field order
		' mirrors the parameter list exactly.
		mStoreID = _storeID
		mProductID = _productID
		mYear = _year
		mQty01 = _qty01
		mQty02 = _qty02
		mQty03 = _qty03
		mQty04 = _qty04
		mQty05 = _qty05
		mQty06 = _qty06
		mQty07 = _qty07
		mQty08 = _qty08
		mQty09 = _qty09
		mQty10 = _qty10
		mQty11 = _qty11
		mQty12 = _qty12
		mAmt01 = _amt01
		mAmt02 = _amt02
		mAmt03 = _amt03
		mAmt04 = _amt04
		mAmt05 = _amt05
		mAmt06 = _amt06
		mAmt07 = _amt07
		mAmt08 = _amt08
		mAmt09 = _amt09
		mAmt10 = _amt10
		mAmt11 = _amt11
		mAmt12 = _amt12
		mPrice01 = _price01
		mPrice02 = _price02
		mPrice03 = _price03
		mPrice04 = _price04
		mPrice05 = _price05
		mPrice06 = _price06
		mPrice07 = _price07
		mPrice08 = _price08
		mPrice09 = _price09
		mPrice10 = _price10
		mPrice11 = _price11
		mPrice12 = _price12
		mTotal01 = _total01
		mTotal02 = _total02
		mTotal03 = _total03
		mTotal04 = _total04
		mTotal05 = _total05
		mTotal06 = _total06
		mTotal07 = _total07
		mTotal08 = _total08
		mTotal09 = _total09
		mTotal10 = _total10
		mTotal11 = _total11
		mTotal12 = _total12
	End Sub

#End Region

#Region " Sub New "

	''' <summary>
	''' Copies a DataRow by column name, so the row's table must contain all 51 named columns; the
	''' DataRow indexer throws ArgumentException for any missing one, and the object is then never
	''' returned. Each column is tested with IsDBNull and mapped to Nothing when null, otherwise its
	''' boxed value is kept as is. IIf is an ordinary function, not a short-circuit operator, so
	''' both branches are evaluated and the column is read in the test and again as the argument.
	''' </summary>
	Public Sub New(ByVal dr As System.Data.DataRow)
		' For a non-null value, CStr converts the boxed column value to text, so a numeric ID such
		' as 42 becomes "42". For a null column, IIf yields Nothing and CStr of a Nothing Object
		' gives Nothing, so a missing ID ends up as a null String and not as an empty one.
		mStoreID = CStr(IIf(IsDBNull(dr("StoreID")) = True, Nothing, dr("StoreID")))
		mProductID = CStr(IIf(IsDBNull(dr("ProductID")) = True, Nothing, dr("ProductID")))
		' Year is not converted, so the field keeps the column's own runtime type; an Int32 column
		' yields a boxed Int32 and a String column yields a String, and callers must cast to
		' whatever type they expect.
		mYear = IIf(IsDBNull(dr("Year")) = True, Nothing, dr("Year"))
		' Quantity slots 01 to 12 map to columns Qty01 to Qty12 one for one. A null column becomes
		' Nothing, so callers check IsNothing rather than IsDBNull on these properties.
		mQty01 = IIf(IsDBNull(dr("Qty01")) = True, Nothing, dr("Qty01"))
		mQty02 = IIf(IsDBNull(dr("Qty02")) = True, Nothing, dr("Qty02"))
		mQty03 = IIf(IsDBNull(dr("Qty03")) = True, Nothing, dr("Qty03"))
		mQty04 = IIf(IsDBNull(dr("Qty04")) = True, Nothing, dr("Qty04"))
		mQty05 = IIf(IsDBNull(dr("Qty05")) = True, Nothing, dr("Qty05"))
		mQty06 = IIf(IsDBNull(dr("Qty06")) = True, Nothing, dr("Qty06"))
		mQty07 = IIf(IsDBNull(dr("Qty07")) = True, Nothing, dr("Qty07"))
		mQty08 = IIf(IsDBNull(dr("Qty08")) = True, Nothing, dr("Qty08"))
		mQty09 = IIf(IsDBNull(dr("Qty09")) = True, Nothing, dr("Qty09"))
		mQty10 = IIf(IsDBNull(dr("Qty10")) = True, Nothing, dr("Qty10"))
		mQty11 = IIf(IsDBNull(dr("Qty11")) = True, Nothing, dr("Qty11"))
		mQty12 = IIf(IsDBNull(dr("Qty12")) = True, Nothing, dr("Qty12"))
		' Amount slots follow the same column-to-field rule as the quantities, with DBNull
		' replaced by Nothing and other values kept boxed in their column type.
		mAmt01 = IIf(IsDBNull(dr("Amt01")) = True, Nothing, dr("Amt01"))
		mAmt02 = IIf(IsDBNull(dr("Amt02")) = True, Nothing, dr("Amt02"))
		mAmt03 = IIf(IsDBNull(dr("Amt03")) = True, Nothing, dr("Amt03"))
		mAmt04 = IIf(IsDBNull(dr("Amt04")) = True, Nothing, dr("Amt04"))
		mAmt05 = IIf(IsDBNull(dr("Amt05")) = True, Nothing, dr("Amt05"))
		mAmt06 = IIf(IsDBNull(dr("Amt06")) = True, Nothing, dr("Amt06"))
		mAmt07 = IIf(IsDBNull(dr("Amt07")) = True, Nothing, dr("Amt07"))
		mAmt08 = IIf(IsDBNull(dr("Amt08")) = True, Nothing, dr("Amt08"))
		mAmt09 = IIf(IsDBNull(dr("Amt09")) = True, Nothing, dr("Amt09"))
		mAmt10 = IIf(IsDBNull(dr("Amt10")) = True, Nothing, dr("Amt10"))
		mAmt11 = IIf(IsDBNull(dr("Amt11")) = True, Nothing, dr("Amt11"))
		mAmt12 = IIf(IsDBNull(dr("Amt12")) = True, Nothing, dr("Amt12"))
		' Price slots are copied the same way, and nothing here relates a price to its quantity or
		' amount in the same slot number.
		mPrice01 = IIf(IsDBNull(dr("Price01")) = True, Nothing, dr("Price01"))
		mPrice02 = IIf(IsDBNull(dr("Price02")) = True, Nothing, dr("Price02"))
		mPrice03 = IIf(IsDBNull(dr("Price03")) = True, Nothing, dr("Price03"))
		mPrice04 = IIf(IsDBNull(dr("Price04")) = True, Nothing, dr("Price04"))
		mPrice05 = IIf(IsDBNull(dr("Price05")) = True, Nothing, dr("Price05"))
		mPrice06 = IIf(IsDBNull(dr("Price06")) = True, Nothing, dr("Price06"))
		mPrice07 = IIf(IsDBNull(dr("Price07")) = True, Nothing, dr("Price07"))
		mPrice08 = IIf(IsDBNull(dr("Price08")) = True, Nothing, dr("Price08"))
		mPrice09 = IIf(IsDBNull(dr("Price09")) = True, Nothing, dr("Price09"))
		mPrice10 = IIf(IsDBNull(dr("Price10")) = True, Nothing, dr("Price10"))
		mPrice11 = IIf(IsDBNull(dr("Price11")) = True, Nothing, dr("Price11"))
		mPrice12 = IIf(IsDBNull(dr("Price12")) = True, Nothing, dr("Price12"))
		' Total slots are taken straight from the Total columns rather than derived, so a total
		' that disagrees with its quantity and price is kept exactly as stored.
		mTotal01 = IIf(IsDBNull(dr("Total01")) = True, Nothing, dr("Total01"))
		mTotal02 = IIf(IsDBNull(dr("Total02")) = True, Nothing, dr("Total02"))
		mTotal03 = IIf(IsDBNull(dr("Total03")) = True, Nothing, dr("Total03"))
		mTotal04 = IIf(IsDBNull(dr("Total04")) = True, Nothing, dr("Total04"))
		mTotal05 = IIf(IsDBNull(dr("Total05")) = True, Nothing, dr("Total05"))
		mTotal06 = IIf(IsDBNull(dr("Total06")) = True, Nothing, dr("Total06"))
		mTotal07 = IIf(IsDBNull(dr("Total07")) = True, Nothing, dr("Total07"))
		mTotal08 = IIf(IsDBNull(dr("Total08")) = True, Nothing, dr("Total08"))
		mTotal09 = IIf(IsDBNull(dr("Total09")) = True, Nothing, dr("Total09"))
		mTotal10 = IIf(IsDBNull(dr("Total10")) = True, Nothing, dr("Total10"))
		mTotal11 = IIf(IsDBNull(dr("Total11")) = True, Nothing, dr("Total11"))
		mTotal12 = IIf(IsDBNull(dr("Total12")) = True, Nothing, dr("Total12"))
	End Sub

	''' <summary>
	''' Same column-by-name mapping as the DataRow overload, but values are read through the view,
	''' so they come from the row version the view exposes. The two overloads must be edited
	''' together when a column is added or renamed, since neither calls the other.
	''' </summary>
	Public Sub New(ByVal dr As System.Data.DataRowView)
		' Conversion and null handling match the DataRow overload: a numeric value becomes its
		' text and a null becomes a Nothing String.
		mStoreID = CStr(IIf(IsDBNull(dr("StoreID")) = True, Nothing, dr("StoreID")))
		mProductID = CStr(IIf(IsDBNull(dr("ProductID")) = True, Nothing, dr("ProductID")))
		mYear = IIf(IsDBNull(dr("Year")) = True, Nothing, dr("Year"))
		mQty01 = IIf(IsDBNull(dr("Qty01")) = True, Nothing, dr("Qty01"))
		mQty02 = IIf(IsDBNull(dr("Qty02")) = True, Nothing, dr("Qty02"))
		mQty03 = IIf(IsDBNull(dr("Qty03")) = True, Nothing, dr("Qty03"))
		mQty04 = IIf(IsDBNull(dr("Qty04")) = True, Nothing, dr("Qty04"))
		mQty05 = IIf(IsDBNull(dr("Qty05")) = True, Nothing, dr("Qty05"))
		mQty06 = IIf(IsDBNull(dr("Qty06")) = True, Nothing, dr("Qty06"))
		mQty07 = IIf(IsDBNull(dr("Qty07")) = True, Nothing, dr("Qty07"))
		mQty08 = IIf(IsDBNull(dr("Qty08")) = True, Nothing, dr("Qty08"))
		mQty09 = IIf(IsDBNull(dr("Qty09")) = True, Nothing, dr("Qty09"))
		mQty10 = IIf(IsDBNull(dr("Qty10")) = True, Nothing, dr("Qty10"))
		mQty11 = IIf(IsDBNull(dr("Qty11")) = True, Nothing, dr("Qty11"))
		mQty12 = IIf(IsDBNull(dr("Qty12")) = True, Nothing, dr("Qty12"))
		mAmt01 = IIf(IsDBNull(dr("Amt01")) = True, Nothing, dr("Amt01"))
		mAmt02 = IIf(IsDBNull(dr("Amt02")) = True, Nothing, dr("Amt02"))
		mAmt03 = IIf(IsDBNull(dr("Amt03")) = True, Nothing, dr("Amt03"))
		mAmt04 = IIf(IsDBNull(dr("Amt04")) = True, Nothing, dr("Amt04"))
		mAmt05 = IIf(IsDBNull(dr("Amt05")) = True, Nothing, dr("Amt05"))
		mAmt06 = IIf(IsDBNull(dr("Amt06")) = True, Nothing, dr("Amt06"))
		mAmt07 = IIf(IsDBNull(dr("Amt07")) = True, Nothing, dr("Amt07"))
		mAmt08 = IIf(IsDBNull(dr("Amt08")) = True, Nothing, dr("Amt08"))
		mAmt09 = IIf(IsDBNull(dr("Amt09")) = True, Nothing, dr("Amt09"))
		mAmt10 = IIf(IsDBNull(dr("Amt10")) = True, Nothing, dr("Amt10"))
		mAmt11 = IIf(IsDBNull(dr("Amt11")) = True, Nothing, dr("Amt11"))
		mAmt12 = IIf(IsDBNull(dr("Amt12")) = True, Nothing, dr("Amt12"))
		mPrice01 = IIf(IsDBNull(dr("Price01")) = True, Nothing, dr("Price01"))
		mPrice02 = IIf(IsDBNull(dr("Price02")) = True, Nothing, dr("Price02"))
		mPrice03 = IIf(IsDBNull(dr("Price03")) = True, Nothing, dr("Price03"))
		mPrice04 = IIf(IsDBNull(dr("Price04")) = True, Nothing, dr("Price04"))
		mPrice05 = IIf(IsDBNull(dr("Price05")) = True, Nothing, dr("Price05"))
		mPrice06 = IIf(IsDBNull(dr("Price06")) = True, Nothing, dr("Price06"))
		mPrice07 = IIf(IsDBNull(dr("Price07")) = True, Nothing, dr("Price07"))
		mPrice08 = IIf(IsDBNull(dr("Price08")) = True, Nothing, dr("Price08"))
		mPrice09 = IIf(IsDBNull(dr("Price09")) = True, Nothing, dr("Price09"))
		mPrice10 = IIf(IsDBNull(dr("Price10")) = True, Nothing, dr("Price10"))
		mPrice11 = IIf(IsDBNull(dr("Price11")) = True, Nothing, dr("Price11"))
		mPrice12 = IIf(IsDBNull(dr("Price12")) = True, Nothing, dr("Price12"))
		mTotal01 = IIf(IsDBNull(dr("Total01")) = True, Nothing, dr("Total01"))
		mTotal02 = IIf(IsDBNull(dr("Total02")) = True, Nothing, dr("Total02"))
		mTotal03 = IIf(IsDBNull(dr("Total03")) = True, Nothing, dr("Total03"))
		mTotal04 = IIf(IsDBNull(dr("Total04")) = True, Nothing, dr("Total04"))
		mTotal05 = IIf(IsDBNull(dr("Total05")) = True, Nothing, dr("Total05"))
		mTotal06 = IIf(IsDBNull(dr("Total06")) = True, Nothing, dr("Total06"))
		mTotal07 = IIf(IsDBNull(dr("Total07")) = True, Nothing, dr("Total07"))
		mTotal08 = IIf(IsDBNull(dr("Total08")) = True, Nothing, dr("Total08"))
		mTotal09 = IIf(IsDBNull(dr("Total09")) = True, Nothing, dr("Total09"))
		mTotal10 = IIf(IsDBNull(dr("Total10")) = True, Nothing, dr("Total10"))
		mTotal11 = IIf(IsDBNull(dr("Total11")) = True, Nothing, dr("Total11"))
		mTotal12 = IIf(IsDBNull(dr("Total12")) = True, Nothing, dr("Total12"))
	End Sub

#End Region

#Region " Public Properties "

	''' <summary>
	''' Backing field for StoreID; null when the source column was DBNull or no value was ever set.
	''' </summary>
	Private mStoreID As String
	Public Property StoreID() As String
		Get
			Return mStoreID
		End Get
		Set(ByVal Value As String)
			mStoreID = Value
		End Set
	End Property

	Private mProductID As String
	Public Property ProductID() As String
		Get
			Return mProductID
		End Get
		Set(ByVal Value As String)
			mProductID = Value
		End Set
	End Property

	''' <summary>
	''' Year is typed Object, so the setter accepts any value, including text or DBNull.Value,
	''' without complaint.
	''' </summary>
	Private mYear As Object
	Public Property Year() As Object
		Get
			Return mYear
		End Get
		Set(ByVal Value As Object)
			mYear = Value
		End Set
	End Property

	''' <summary>
	''' First of twelve quantity slots; each slot pairs a private Object field with a pass-through
	''' property, and Qty02 to Qty12 repeat the pattern.
	''' </summary>
	Private mQty01 As Object
	Public Property Qty01() As Object
		Get
			Return mQty01
		End Get
		Set(ByVal Value As Object)
			mQty01 = Value
		End Set
	End Property

	Private mQty02 As Object
	Public Property Qty02() As Object
		Get
			Return mQty02
		End Get
		Set(ByVal Value As Object)
			mQty02 = Value
		End Set
	End Property

	Private mQty03 As Object
	Public Property Qty03() As Object
		Get
			Return mQty03
		End Get
		Set(ByVal Value As Object)
			mQty03 = Value
		End Set
	End Property

	Private mQty04 As Object
	Public Property Qty04() As Object
		Get
			Return mQty04
		End Get
		Set(ByVal Value As Object)
			mQty04 = Value
		End Set
	End Property

	Private mQty05 As Object
	Public Property Qty05() As Object
		Get
			Return mQty05
		End Get
		Set(ByVal Value As Object)
			mQty05 = Value
		End Set
	End Property

	Private mQty06 As Object
	Public Property Qty06() As Object
		Get
			Return mQty06
		End Get
		Set(ByVal Value As Object)
			mQty06 = Value
		End Set
	End Property

	Private mQty07 As Object
	Public Property Qty07() As Object
		Get
			Return mQty07
		End Get
		Set(ByVal Value As Object)
			mQty07 = Value
		End Set
	End Property

	Private mQty08 As Object
	Public Property Qty08() As Object
		Get
			Return mQty08
		End Get
		Set(ByVal Value As Object)
			mQty08 = Value
		End Set
	End Property

	Private mQty09 As Object
	Public Property Qty09() As Object
		Get
			Return mQty09
		End Get
		Set(ByVal Value As Object)
			mQty09 = Value
		End Set
	End Property

	Private mQty10 As Object
	Public Property Qty10() As Object
		Get
			Return mQty10
		End Get
		Set(ByVal Value As Object)
			mQty10 = Value
		End Set
	End Property

	Private mQty11 As Object
	Public Property Qty11() As Object
		Get
			Return mQty11
		End Get
		Set(ByVal Value As Object)
			mQty11 = Value
		End Set
	End Property

	Private mQty12 As Object
	Public Property Qty12() As Object
		Get
			Return mQty12
		End Get
		Set(ByVal Value As Object)
			mQty12 = Value
		End Set
	End Property

	''' <summary>
	''' First of twelve amount slots, following the same pass-through pattern; setting one slot
	''' leaves all other slots unchanged.
	''' </summary>
	Private mAmt01 As Object
	Public Property Amt01() As Object
		Get
			Return mAmt01
		End Get
		Set(ByVal Value As Object)
			mAmt01 = Value
		End Set
	End Property

	Private mAmt02 As Object
	Public Property Amt02() As Object
		Get
			Return mAmt02
		End Get
		Set(ByVal Value As Object)
			mAmt02 = Value
		End Set
	End Property

	Private mAmt03 As Object
	Public Property Amt03() As Object
		Get
			Return mAmt03
		End Get
		Set(ByVal Value As Object)
			mAmt03 = Value
		End Set
	End Property

	Private mAmt04 As Object
	Public Property Amt04() As Object
		Get
			Return mAmt04
		End Get
		Set(ByVal Value As Object)
			mAmt04 = Value
		End Set
	End Property

	Private mAmt05 As Object
	Public Property Amt05() As Object
		Get
			Return mAmt05
		End Get
		Set(ByVal Value As Object)
			mAmt05 = Value
		End Set
	End Property

	Private mAmt06 As Object
	Public Property Amt06() As Object
		Get
			Return mAmt06
		End Get
		Set(ByVal Value As Object)
			mAmt06 = Value
		End Set
	End Property

	Private mAmt07 As Object
	Public Property Amt07() As Object
		Get
			Return mAmt07
		End Get
		Set(ByVal Value As Object)
			mAmt07 = Value
		End Set
	End Property

	Private mAmt08 As Object
	Public Property Amt08() As Object
		Get
			Return mAmt08
		End Get
		Set(ByVal Value As Object)
			mAmt08 = Value
		End Set
	End Property

	Private mAmt09 As Object
	Public Property Amt09() As Object
		Get
			Return mAmt09
		End Get
		Set(ByVal Value As Object)
			mAmt09 = Value
		End Set
	End Property

	Private mAmt10 As Object
	Public Property Amt10() As Object
		Get
			Return mAmt10
		End Get
		Set(ByVal Value As Object)
			mAmt10 = Value
		End Set
	End Property

	Private mAmt11 As Object
	Public Property Amt11() As Object
		Get
			Return mAmt11
		End Get
		Set(ByVal Value As Object)
			mAmt11 = Value
		End Set
	End Property

	Private mAmt12 As Object
	Public Property Amt12() As Object
		Get
			Return mAmt12
		End Get
		Set(ByVal Value As Object)
			mAmt12 = Value
		End Set
	End Property

	''' <summary>
	''' First of twelve price slots; because the type is Object, a caller doing arithmetic must
	''' unbox or convert and must handle Nothing first.
	''' </summary>
	Private mPrice01 As Object
	Public Property Price01() As Object
		Get
			Return mPrice01
		End Get
		Set(ByVal Value As Object)
			mPrice01 = Value
		End Set
	End Property

	Private mPrice02 As Object
	Public Property Price02() As Object
		Get
			Return mPrice02
		End Get
		Set(ByVal Value As Object)
			mPrice02 = Value
		End Set
	End Property

	Private mPrice03 As Object
	Public Property Price03() As Object
		Get
			Return mPrice03
		End Get
		Set(ByVal Value As Object)
			mPrice03 = Value
		End Set
	End Property

	Private mPrice04 As Object
	Public Property Price04() As Object
		Get
			Return mPrice04
		End Get
		Set(ByVal Value As Object)
			mPrice04 = Value
		End Set
	End Property

	Private mPrice05 As Object
	Public Property Price05() As Object
		Get
			Return mPrice05
		End Get
		Set(ByVal Value As Object)
			mPrice05 = Value
		End Set
	End Property

	Private mPrice06 As Object
	Public Property Price06() As Object
		Get
			Return mPrice06
		End Get
		Set(ByVal Value As Object)
			mPrice06 = Value
		End Set
	End Property

	Private mPrice07 As Object
	Public Property Price07() As Object
		Get
			Return mPrice07
		End Get
		Set(ByVal Value As Object)
			mPrice07 = Value
		End Set
	End Property

	Private mPrice08 As Object
	Public Property Price08() As Object
		Get
			Return mPrice08
		End Get
		Set(ByVal Value As Object)
			mPrice08 = Value
		End Set
	End Property

	Private mPrice09 As Object
	Public Property Price09() As Object
		Get
			Return mPrice09
		End Get
		Set(ByVal Value As Object)
			mPrice09 = Value
		End Set
	End Property

	Private mPrice10 As Object
	Public Property Price10() As Object
		Get
			Return mPrice10
		End Get
		Set(ByVal Value As Object)
			mPrice10 = Value
		End Set
	End Property

	Private mPrice11 As Object
	Public Property Price11() As Object
		Get
			Return mPrice11
		End Get
		Set(ByVal Value As Object)
			mPrice11 = Value
		End Set
	End Property

	Private mPrice12 As Object
	Public Property Price12() As Object
		Get
			Return mPrice12
		End Get
		Set(ByVal Value As Object)
			mPrice12 = Value
		End Set
	End Property

	''' <summary>
	''' First of twelve total slots; writing a quantity or price never updates the total in the same
	''' slot, so any recalculation has to assign this property explicitly.
	''' </summary>
	Private mTotal01 As Object
	Public Property Total01() As Object
		Get
			Return mTotal01
		End Get
		Set(ByVal Value As Object)
			mTotal01 = Value
		End Set
	End Property

	Private mTotal02 As Object
	Public Property Total02() As Object
		Get
			Return mTotal02
		End Get
		Set(ByVal Value As Object)
			mTotal02 = Value
		End Set
	End Property

	Private mTotal03 As Object
	Public Property Total03() As Object
		Get
			Return mTotal03
		End Get
		Set(ByVal Value As Object)
			mTotal03 = Value
		End Set
	End Property

	Private mTotal04 As Object
	Public Property Total04() As Object
		Get
			Return mTotal04
		End Get
		Set(ByVal Value As Object)
			mTotal04 = Value
		End Set
	End Property

	Private mTotal05 As Object
	Public Property Total05() As Object
		Get
			Return mTotal05
		End Get
		Set(ByVal Value As Object)
			mTotal05 = Value
		End Set
	End Property

	Private mTotal06 As Object
	Public Property Total06() As Object
		Get
			Return mTotal06
		End Get
		Set(ByVal Value As Object)
			mTotal06 = Value
		End Set
	End Property

	Private mTotal07 As Object
	Public Property Total07() As Object
		Get
			Return mTotal07
		End Get
		Set(ByVal Value As Object)
			mTotal07 = Value
		End Set
	End Property

	Private mTotal08 As Object
	Public Property Total08() As Object
		Get
			Return mTotal08
		End Get
		Set(ByVal Value As Object)
			mTotal08 = Value
		End Set
	End Property

	Private mTotal09 As Object
	Public Property Total09() As Object
		Get
			Return mTotal09
		End Get
		Set(ByVal Value As Object)
			mTotal09 = Value
		End Set
	End Property

	Private mTotal10 As Object
	Public Property Total10() As Object
		Get
			Return mTotal10
		End Get
		Set(ByVal Value As Object)
			mTotal10 = Value
		End Set
	End Property

	Private mTotal11 As Object
	Public Property Total11() As Object
		Get
			Return mTotal11
		End Get
		Set(ByVal Value As Object)
			mTotal11 = Value
		End Set
	End Property

	''' <summary>
	''' Last total slot, the final field filled by every constructor except the parameterless one.
	''' </summary>
	Private mTotal12 As Object
	Public Property Total12() As Object
		Get
			Return mTotal12
		End Get
		Set(ByVal Value As Object)
			mTotal12 = Value
		End Set
	End Property

#End Region

End Class
