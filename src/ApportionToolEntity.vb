' Holds one apportionment record: product, an import/export root reference, export and apportion
' dates, voucher number, type, period number, department, quantity and amount. Callers fill it
' through property setters, an eleven-argument constructor, or a DataRow or DataRowView. The row
' overloads map database nulls to Nothing field by field. Type, period number, quantity and amount
' are kept as Object, so they keep whatever type the row carries and a null stays a null
' reference. The two Date fields cannot hold null and fall back to Date's default.
Imports System.Data

Public Class ApportionToolEntity

#Region " Private Members "

	Private _ID As String
	Private _productID As String
	Private _innerImExportRootID As String
	''' <summary>
	''' Date is a value type, so this field and the apportion date always hold a date; an unset or
	''' null-sourced value reads as 1/1/0001.
	''' </summary>
	Private _exportDate As Date
	Private _voucherNumber As String
	Private _apportionDate As Date
	''' <summary>
	''' Declared Object, so a null database value survives as Nothing instead of becoming zero, and
	''' callers can tell a missing value from a zero.
	''' </summary>
	Private _apportionTypeID As Object
	Private _apportionPeriodNumber As Object
	Private _departmentID As String
	Private _quantity As Object
	Private _amount As Object

#End Region


#Region " Public Properties "

	Public Property ID() As String
		Set(ByVal Value As String)
			_ID = Value
		End Set
		Get
			Return _ID
		End Get
	End Property


	Public Property ProductID() As String
		Set(ByVal Value As String)
			_productID = Value
		End Set
		Get
			Return _productID
		End Get
	End Property


	Public Property InnerImExportRootID() As String
		Set(ByVal Value As String)
			_innerImExportRootID = Value
		End Set
		Get
			Return _innerImExportRootID
		End Get
	End Property


	''' <summary>
	''' The property is declared DateTime while the field is Date; in Visual Basic these are the
	''' same type, so no conversion takes place.
	''' </summary>
	Public Property ExportDate() As DateTime
		Set(ByVal Value As DateTime)
			_exportDate = Value
		End Set
		Get
			Return _exportDate
		End Get
	End Property


	Public Property VoucherNumber() As String
		Set(ByVal Value As String)
			_voucherNumber = Value
		End Set
		Get
			Return _voucherNumber
		End Get
	End Property


	Public Property ApportionDate() As DateTime
		Set(ByVal Value As DateTime)
			_apportionDate = Value
		End Set
		Get
			Return _apportionDate
		End Get
	End Property


	Public Property ApportionTypeID() As Object
		Set(ByVal Value As Object)
			_apportionTypeID = Value
		End Set
		Get
			Return _apportionTypeID
		End Get
	End Property


	Public Property ApportionPeriodNumber() As Object
		Set(ByVal Value As Object)
			_apportionPeriodNumber = Value
		End Set
		Get
			Return _apportionPeriodNumber
		End Get
	End Property


	Public Property DepartmentID() As String
		Set(ByVal Value As String)
			_departmentID = Value
		End Set
		Get
			Return _departmentID
		End Get
	End Property


	''' <summary>
	''' Returns Nothing when the column was null or the value was never set, so callers doing
	''' arithmetic need to handle that case first.
	''' </summary>
	Public Property Quantity() As Object
		Set(ByVal Value As Object)
			_quantity = Value
		End Set
		Get
			Return _quantity
		End Get
	End Property


	Public Property Amount() As Object
		Set(ByVal Value As Object)
			_amount = Value
		End Set
		Get
			Return _amount
		End Get
	End Property

#End Region


#Region " Constructors "

	Public Sub New()

		' Do nothing

	End Sub


	''' <summary>
	''' Takes eleven positional arguments in field order. Several arguments share a type (String or
	''' Object), so swapping two of them still compiles, and the order shown must be matched.
	''' </summary>
	Public Sub New(ByVal _ID As String, ByVal _productID As String, ByVal _innerImExportRootID As String, _
					ByVal _exportDate As DateTime, ByVal _voucherNumber As String, ByVal _apportionDate As DateTime, _
						ByVal _apportionTypeID As Object, ByVal _apportionPeriodNumber As Object, _
							ByVal _departmentID As String, ByVal _quantity As Object, ByVal _amount As Object)

		Me._ID = _ID
		Me._productID = _productID
		Me._innerImExportRootID = _innerImExportRootID
		Me._exportDate = _exportDate
		Me._voucherNumber = _voucherNumber
		Me._apportionDate = _apportionDate
		Me._apportionTypeID = _apportionTypeID
		Me._apportionPeriodNumber = _apportionPeriodNumber
		Me._departmentID = _departmentID
		Me._quantity = _quantity
		Me._amount = _amount

	End Sub


	''' <summary>
	''' Each line stores Nothing if the column is DBNull and otherwise the raw column value,
	''' implicitly converted to the field's type. A column name absent from the table makes the
	''' indexer throw, and a Nothing row throws before any field is set.
	''' </summary>
	Public Sub New(ByVal dr As DataRow)

		Me._ID = IIf(IsDBNull(dr(DB_TB_Account.SF_ID)), Nothing, dr(DB_TB_Account.SF_ID))
		Me._productID = IIf(IsDBNull(dr(DB_TB_ApportionTool.SF_ProductID)), Nothing, dr(DB_TB_ApportionTool.SF_ProductID))
		Me._innerImExportRootID = IIf(IsDBNull(dr(DB_TB_ApportionTool.SF_InnerImExportRootID)), Nothing, dr(DB_TB_ApportionTool.SF_InnerImExportRootID))
		' For ExportDate and ApportionDate a null column gives 1/1/0001 rather than Nothing,
		' because the Date fields cannot be null.
		Me._exportDate = IIf(IsDBNull(dr(DB_TB_ApportionTool.SF_ExportDate)), Nothing, dr(DB_TB_ApportionTool.SF_ExportDate))
		Me._voucherNumber = IIf(IsDBNull(dr(DB_TB_ApportionTool.SF_VoucherNumber)), Nothing, dr(DB_TB_ApportionTool.SF_VoucherNumber))
		Me._apportionDate = IIf(IsDBNull(dr(DB_TB_ApportionTool.SF_ApportionDate)), Nothing, dr(DB_TB_ApportionTool.SF_ApportionDate))
		Me._apportionTypeID = IIf(IsDBNull(dr(DB_TB_ApportionTool.SF_ApportionTypeID)), Nothing, dr(DB_TB_ApportionTool.SF_ApportionTypeID))
		Me._apportionPeriodNumber = IIf(IsDBNull(dr(DB_TB_ApportionTool.SF_ApportionPeriodNumber)), Nothing, dr(DB_TB_ApportionTool.SF_ApportionPeriodNumber))
		Me._departmentID = IIf(IsDBNull(dr(DB_TB_ApportionTool.SF_DepartmentID)), Nothing, dr(DB_TB_ApportionTool.SF_DepartmentID))
		' Quantity and Amount keep the row's boxed value unchanged; for example, a Decimal column
		' stays a boxed Decimal.
		Me._quantity = IIf(IsDBNull(dr(DB_TB_ApportionTool.SF_Quantity)), Nothing, dr(DB_TB_ApportionTool.SF_Quantity))
		Me._amount = IIf(IsDBNull(dr(DB_TB_ApportionTool.SF_Amount)), Nothing, dr(DB_TB_ApportionTool.SF_Amount))

	End Sub


	''' <summary>
	''' Mirrors the DataRow overload line for line, but reads values through the view's indexer,
	''' which returns the row version the view currently exposes.
	''' </summary>
	Public Sub New(ByVal dr As DataRowView)

		Me._ID = IIf(IsDBNull(dr(DB_TB_Account.SF_ID)), Nothing, dr(DB_TB_Account.SF_ID))
		Me._productID = IIf(IsDBNull(dr(DB_TB_ApportionTool.SF_ProductID)), Nothing, dr(DB_TB_ApportionTool.SF_ProductID))
		Me._innerImExportRootID = IIf(IsDBNull(dr(DB_TB_ApportionTool.SF_InnerImExportRootID)), Nothing, dr(DB_TB_ApportionTool.SF_InnerImExportRootID))
		Me._exportDate = IIf(IsDBNull(dr(DB_TB_ApportionTool.SF_ExportDate)), Nothing, dr(DB_TB_ApportionTool.SF_ExportDate))
		Me._voucherNumber = IIf(IsDBNull(dr(DB_TB_ApportionTool.SF_VoucherNumber)), Nothing, dr(DB_TB_ApportionTool.SF_VoucherNumber))
		Me._apportionDate = IIf(IsDBNull(dr(DB_TB_ApportionTool.SF_ApportionDate)), Nothing, dr(DB_TB_ApportionTool.SF_ApportionDate))
		Me._apportionTypeID = IIf(IsDBNull(dr(DB_TB_ApportionTool.SF_ApportionTypeID)), Nothing, dr(DB_TB_ApportionTool.SF_ApportionTypeID))
		Me._apportionPeriodNumber = IIf(IsDBNull(dr(DB_TB_ApportionTool.SF_ApportionPeriodNumber)), Nothing, dr(DB_TB_ApportionTool.SF_ApportionPeriodNumber))
		Me._departmentID = IIf(IsDBNull(dr(DB_TB_ApportionTool.SF_DepartmentID)), Nothing, dr(DB_TB_ApportionTool.SF_DepartmentID))
		Me._quantity = IIf(IsDBNull(dr(DB_TB_ApportionTool.SF_Quantity)), Nothing, dr(DB_TB_ApportionTool.SF_Quantity))
		Me._amount = IIf(IsDBNull(dr(DB_TB_ApportionTool.SF_Amount)), Nothing, dr(DB_TB_ApportionTool.SF_Amount))

	End Sub

#End Region


End Class
