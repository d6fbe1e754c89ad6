''' <summary>
''' Holds one detail record: contact, banking, customer and vendor type, hide flags and payroll
''' data, on top of the ID, names, note, user and update time that the code assigns through
''' BaseEntity properties. An instance is built empty, from explicit contact values, or by reading a
''' DataRow or DataRowView in which each DBNull column becomes Nothing. Every property here only
''' reads or writes its backing field, with no validation or side effects. The two row constructors
''' read the same columns in the same way, so a column added to one must be added to the other.
''' </summary>
Public Class Detail1Entity
    Inherits BaseEntity

#Region " Private "
    ''' <summary>
    ''' Backing fields for the contact, banking and type data; the reference-typed ones stay Nothing
    ''' when the source column is DBNull or the value is never set.
    ''' </summary>
    Private mObjectGroupID As Integer
    Private mAddress As String
    Private mTel As String
    Private mContact As String
    Private mEmail As String
    Private mFax As String
    Private mTaxCode As String
    Private mBankAccount As String
    Private mBankName As String
    Private mCustomerTypeID As String
    Private mVendorTypeID As String
    ''' <summary>
    ''' Visibility flag and its year. Being Boolean and Integer, they read back as False and 0 when
    ''' the row holds DBNull, so a null cannot be told apart from an explicit False or 0.
    ''' </summary>
    Private mHide As Boolean
    Private mHideYear As Integer

    ''' <summary>
    ''' Payroll and placement fields. Only the row constructors or the property setters fill them;
    ''' the parameterized constructor leaves them at their defaults.
    ''' </summary>
    Private mPositionID As String
    Private mDepartmentID As String
    ''' <summary>
    ''' Money and insurance amounts are typed Object, so a DBNull column is kept as Nothing and
    ''' stays distinct from a stored zero. Whatever type the column delivered is held as is, so
    ''' callers must convert before doing arithmetic.
    ''' </summary>
    Private mBasicSalary As Object
    Private mInsuranceOnWage As Object
    Private mAllowance1 As Object
    Private mAllowance2 As Object
    Private mAllowance3 As Object
    ''' <summary>
    ''' Date fields cannot hold Nothing. A DBNull column therefore becomes Date.MinValue (1 January
    ''' 0001), and that value is the only marker that no date was stored.
    ''' </summary>
    Private mDateJoinWork As Date
    Private mDateLeaveWork As Date
    Private mPeriodTestWork As Object
    Private mSocialInsurance As Object
    Private mHealthInsurance As Object
    Private mUnemploymentInsurance As Object
    Private mPersonalInsurance As Object
    ''' <summary>
    ''' Integer, so a DBNull SalaryTypeID loads as 0.
    ''' </summary>
    Private mSalaryTypeID As Integer
    Private mBranchID As String

#End Region

#Region " Contructor "
    ''' <summary>
    ''' Empty instance, with UpdateTime defaulting to today's date. Now.Date drops the time, so a
    ''' call at 14:30 stores that day at 00:00.
    ''' </summary>
    Public Sub New()
        MyBase.New()
        MyBase.UpdateTime = Now.Date
    End Sub

    ''' <summary>
    ''' Takes the contact, banking, type and hide values only. PositionID, DepartmentID, the salary
    ''' and insurance amounts, both work dates, SalaryTypeID and BranchID keep their defaults:
    ''' Nothing, 0 or Date.MinValue.
    ''' </summary>
    Public Sub New(ByVal id As String, ByVal objectGroupID As Integer, ByVal name As String, ByVal name2 As String, ByVal address As String, ByVal tel As String, _
        ByVal contact As String, ByVal email As String, ByVal fax As String, ByVal taxCode As String, ByVal bankAccount As String, ByVal bankName As String, _
        ByVal customerTypeID As String, ByVal vendorTypeID As String,
        ByVal note As String, ByVal userID As String, ByVal updateTime As Date, ByVal hide As Boolean, ByVal hideYear As Integer)
        ' ID, Name, Name2, Note, UserID and UpdateTime are assigned through BaseEntity properties,
        ' so whatever logic their setters hold applies here too.
        Me.ID = id
        Me.mObjectGroupID = objectGroupID
        Me.Name = name
        Me.Name2 = name2
        Me.mAddress = address
        Me.mTel = tel
        Me.mContact = contact
        Me.mEmail = email
        Me.mFax = fax
        Me.mTaxCode = taxCode
        Me.mBankAccount = bankAccount
        Me.mBankName = bankName
        Me.mCustomerTypeID = customerTypeID
        Me.mVendorTypeID = vendorTypeID
        Me.Note = note
        Me.UserID = userID
        Me.UpdateTime = updateTime
        Me.mHide = hide
        Me.mHideYear = hideYear
    End Sub

    ''' <summary>
    ''' Loads every field from a row. The row must contain each named column, or DataRow.Item throws
    ''' on the first one missing. UpdateTime comes from the row and, unlike the empty constructor,
    ''' gets no today's-date default.
    ''' </summary>
    Public Sub New(ByVal dr As DataRow)
        ' IIf evaluates both of its arguments and returns Object, so each column is read twice.
        ' The result is then converted implicitly at runtime to the target's type, and Nothing
        ' becomes that type's default.
        ID = IIf(IsDBNull(dr.Item("DetailID")), Nothing, dr.Item("DetailID"))
        mObjectGroupID = IIf(IsDBNull(dr.Item("ObjectGroupID")), Nothing, dr.Item("ObjectGroupID"))
        Name = IIf(IsDBNull(dr.Item("DetailName")), Nothing, dr.Item("DetailName"))
        Name2 = IIf(IsDBNull(dr.Item("DetailName2")), Nothing, dr.Item("DetailName2"))
        mAddress = IIf(IsDBNull(dr.Item("Address")), Nothing, dr.Item("Address"))
        mTel = IIf(IsDBNull(dr.Item("Tel")), Nothing, dr.Item("Tel"))
        mContact = IIf(IsDBNull(dr.Item("Contact")), Nothing, dr.Item("Contact"))
        mEmail = IIf(IsDBNull(dr.Item("Email")), Nothing, dr.Item("Email"))
        mFax = IIf(IsDBNull(dr.Item("Fax")), Nothing, dr.Item("Fax"))
        mTaxCode = IIf(IsDBNull(dr.Item("TaxCode")), Nothing, dr.Item("TaxCode"))
        mBankAccount = IIf(IsDBNull(dr.Item("BankAccount")), Nothing, dr.Item("BankAccount"))
        mBankName = IIf(IsDBNull(dr.Item("BankName")), Nothing, dr.Item("BankName"))
        mCustomerTypeID = IIf(IsDBNull(dr.Item("CustomerTypeID")), Nothing, dr.Item("CustomerTypeID"))
        mVendorTypeID = IIf(IsDBNull(dr.Item("VendorTypeID")), Nothing, dr.Item("VendorTypeID"))
        Note = IIf(IsDBNull(dr.Item("Note")), Nothing, dr.Item("Note"))
        mPositionID = IIf(IsDBNull(dr.Item("PositionID")), Nothing, dr.Item("PositionID"))
        mDepartmentID = IIf(IsDBNull(dr.Item("DepartmentID")), Nothing, dr.Item("DepartmentID"))
        mBasicSalary = IIf(IsDBNull(dr.Item("BasicSalary")), Nothing, dr.Item("BasicSalary"))
        mInsuranceOnWage = IIf(IsDBNull(dr.Item("InsuranceOnWage")), Nothing, dr.Item("InsuranceOnWage"))
        mAllowance1 = IIf(IsDBNull(dr.Item("Allowance1")), Nothing, dr.Item("Allowance1"))
        mAllowance2 = IIf(IsDBNull(dr.Item("Allowance2")), Nothing, dr.Item("Allowance2"))
        mAllowance3 = IIf(IsDBNull(dr.Item("Allowance3")), Nothing, dr.Item("Allowance3"))
        ' Example: a DBNull DateJoinWork gives Nothing, which the Date field stores as
        ' Date.MinValue. A stored date is copied as is.
        mDateJoinWork = IIf(IsDBNull(dr.Item("DateJoinWork")), Nothing, dr.Item("DateJoinWork"))
        mDateLeaveWork = IIf(IsDBNull(dr.Item("DateLeaveWork")), Nothing, dr.Item("DateLeaveWork"))
        mPeriodTestWork = IIf(IsDBNull(dr.Item("PeriodTestWork")), Nothing, dr.Item("PeriodTestWork"))
        mSocialInsurance = IIf(IsDBNull(dr.Item("SocialInsurance")), Nothing, dr.Item("SocialInsurance"))
        mHealthInsurance = IIf(IsDBNull(dr.Item("HealthInsurance")), Nothing, dr.Item("HealthInsurance"))
        mUnemploymentInsurance = IIf(IsDBNull(dr.Item("UnemploymentInsurance")), Nothing, dr.Item("UnemploymentInsurance"))
        mPersonalInsurance = IIf(IsDBNull(dr.Item("PersonalInsurance")), Nothing, dr.Item("PersonalInsurance"))
        ' A numeric column converts directly, while a DBNull one gives 0. A value that cannot
        ' convert to Integer throws at this line and stops the whole load.
        mSalaryTypeID = IIf(IsDBNull(dr.Item("SalaryTypeID")), Nothing, dr.Item("SalaryTypeID"))
        UserID = IIf(IsDBNull(dr.Item("UserID")), Nothing, dr.Item("UserID"))
        UpdateTime = IIf(IsDBNull(dr.Item("UpdateTime")), Nothing, dr.Item("UpdateTime"))
        ' A DBNull Hide becomes False, so a row without a value loads as not hidden.
        mHide = IIf(IsDBNull(dr.Item("Hide")), Nothing, dr.Item("Hide"))
        ' Example: a HideYear of 2 loads as 2, while DBNull loads as 0, the same as a stored 0.
        mHideYear = IIf(IsDBNull(dr.Item("HideYear")), Nothing, dr.Item("HideYear"))
        mBranchID = IIf(IsDBNull(dr.Item("BranchID")), Nothing, dr.Item("BranchID"))
    End Sub

    ''' <summary>
    ''' Same column mapping and null handling as the DataRow constructor, but read through a
    ''' DataRowView, for instance from a bound DataView. Changes to one mapping must be mirrored in
    ''' the other.
    ''' </summary>
    Public Sub New(ByVal dr As DataRowView)
        ID = IIf(IsDBNull(dr.Item("DetailID")), Nothing, dr.Item("DetailID"))
        mObjectGroupID = IIf(IsDBNull(dr.Item("ObjectGroupID")), Nothing, dr.Item("ObjectGroupID"))
        Name = IIf(IsDBNull(dr.Item("DetailName")), Nothing, dr.Item("DetailName"))
        Name2 = IIf(IsDBNull(dr.Item("DetailName2")), Nothing, dr.Item("DetailName2"))
        mAddress = IIf(IsDBNull(dr.Item("Address")), Nothing, dr.Item("Address"))
        mTel = IIf(IsDBNull(dr.Item("Tel")), Nothing, dr.Item("Tel"))
        mContact = IIf(IsDBNull(dr.Item("Contact")), Nothing, dr.Item("Contact"))
        mEmail = IIf(IsDBNull(dr.Item("Email")), Nothing, dr.Item("Email"))
        mFax = IIf(IsDBNull(dr.Item("Fax")), Nothing, dr.Item("Fax"))
        mTaxCode = IIf(IsDBNull(dr.Item("TaxCode")), Nothing, dr.Item("TaxCode"))
        mBankAccount = IIf(IsDBNull(dr.Item("BankAccount")), Nothing, dr.Item("BankAccount"))
        mBankName = IIf(IsDBNull(dr.Item("BankName")), Nothing, dr.Item("BankName"))
        mCustomerTypeID = IIf(IsDBNull(dr.Item("CustomerTypeID")), Nothing, dr.Item("CustomerTypeID"))
        mVendorTypeID = IIf(IsDBNull(dr.Item("VendorTypeID")), Nothing, dr.Item("VendorTypeID"))
        Note = IIf(IsDBNull(dr.Item("Note")), Nothing, dr.Item("Note"))
        mPositionID = IIf(IsDBNull(dr.Item("PositionID")), Nothing, dr.Item("PositionID"))
        mDepartmentID = IIf(IsDBNull(dr.Item("DepartmentID")), Nothing, dr.Item("DepartmentID"))
        mBasicSalary = IIf(IsDBNull(dr.Item("BasicSalary")), Nothing, dr.Item("BasicSalary"))
        mInsuranceOnWage = IIf(IsDBNull(dr.Item("InsuranceOnWage")), Nothing, dr.Item("InsuranceOnWage"))
        mAllowance1 = IIf(IsDBNull(dr.Item("Allowance1")), Nothing, dr.Item("Allowance1"))
        mAllowance2 = IIf(IsDBNull(dr.Item("Allowance2")), Nothing, dr.Item("Allowance2"))
        mAllowance3 = IIf(IsDBNull(dr.Item("Allowance3")), Nothing, dr.Item("Allowance3"))
        mDateJoinWork = IIf(IsDBNull(dr.Item("DateJoinWork")), Nothing, dr.Item("DateJoinWork"))
        mDateLeaveWork = IIf(IsDBNull(dr.Item("DateLeaveWork")), Nothing, dr.Item("DateLeaveWork"))
        mPeriodTestWork = IIf(IsDBNull(dr.Item("PeriodTestWork")), Nothing, dr.Item("PeriodTestWork"))
        mSocialInsurance = IIf(IsDBNull(dr.Item("SocialInsurance")), Nothing, dr.Item("SocialInsurance"))
        mHealthInsurance = IIf(IsDBNull(dr.Item("HealthInsurance")), Nothing, dr.Item("HealthInsurance"))
        mUnemploymentInsurance = IIf(IsDBNull(dr.Item("UnemploymentInsurance")), Nothing, dr.Item("UnemploymentInsurance"))
        mPersonalInsurance = IIf(IsDBNull(dr.Item("PersonalInsurance")), Nothing, dr.Item("PersonalInsurance"))
        mSalaryTypeID = IIf(IsDBNull(dr.Item("SalaryTypeID")), Nothing, dr.Item("SalaryTypeID"))
        UserID = IIf(IsDBNull(dr.Item("UserID")), Nothing, dr.Item("UserID"))
        UpdateTime = IIf(IsDBNull(dr.Item("UpdateTime")), Nothing, dr.Item("UpdateTime"))
        mHide = IIf(IsDBNull(dr.Item("Hide")), Nothing, dr.Item("Hide"))
        mHideYear = IIf(IsDBNull(dr.Item("HideYear")), Nothing, dr.Item("HideYear"))
        mBranchID = IIf(IsDBNull(dr.Item("BranchID")), Nothing, dr.Item("BranchID"))
    End Sub

#End Region

#Region " Property "
    ''' <summary>
    ''' Integer-typed, so a DBNull ObjectGroupID from a row reads back as 0.
    ''' </summary>
    Public Property ObjectGroupID() As Integer
        Get
            Return mObjectGroupID
        End Get
        Set(ByVal Value As Integer)
            mObjectGroupID = Value
        End Set
    End Property

    Public Property Address() As String
        Get
            Return mAddress
        End Get
        Set(ByVal Value As String)
            mAddress = Value
        End Set
    End Property

    Public Property Tel() As String
        Get
            Return mTel
        End Get
        Set(ByVal Value As String)
            mTel = Value
        End Set
    End Property

    Public Property Contact() As String
        Get
            Return mContact
        End Get
        Set(ByVal Value As String)
            mContact = Value
        End Set
    End Property

    Public Property Email() As String
        Get
            Return mEmail
        End Get
        Set(ByVal Value As String)
            mEmail = Value
        End Set
    End Property

    Public Property Fax() As String
        Get
            Return mFax
        End Get
        Set(ByVal Value As String)
            mFax = Value
        End Set
    End Property

    Public Property TaxCode() As String
        Get
            Return mTaxCode
        End Get
        Set(ByVal Value As String)
            mTaxCode = Value
        End Set
    End Property

    Public Property BankAccount() As String
        Get
            Return mBankAccount
        End Get
        Set(ByVal Value As String)
            mBankAccount = Value
        End Set
    End Property

    Public Property BankName() As String
        Get
            Return mBankName
        End Get
        Set(ByVal Value As String)
            mBankName = Value
        End Set
    End Property

    Public Property CustomerTypeID() As String
        Get
            Return mCustomerTypeID
        End Get
        Set(ByVal Value As String)
            mCustomerTypeID = Value
        End Set
    End Property

    Public Property VendorTypeID() As String
        Get
            Return mVendorTypeID
        End Get
        Set(ByVal Value As String)
            mVendorTypeID = Value
        End Set
    End Property

    ''' <summary>
    ''' False both when the row held False and when it held DBNull.
    ''' </summary>
    Public Property Hide() As Boolean
        Get
            Return mHide
        End Get
        Set(ByVal Value As Boolean)
            mHide = Value
        End Set
    End Property

    Public Property PositionID() As String
        Get
            Return mPositionID
        End Get
        Set(ByVal Value As String)
            mPositionID = Value
        End Set
    End Property

    Public Property DepartmentID() As String
        Get
            Return mDepartmentID
        End Get
        Set(ByVal Value As String)
            mDepartmentID = Value
        End Set
    End Property

    ''' <summary>
    ''' Returns Nothing when the column was DBNull, otherwise the boxed column value unchanged.
    ''' </summary>
    Public Property BasicSalary() As Object
        Get
            Return mBasicSalary
        End Get
        Set(ByVal Value As Object)
            mBasicSalary = Value
        End Set
    End Property

    Public Property InsuranceOnWage() As Object
        Get
            Return mInsuranceOnWage
        End Get
        Set(ByVal Value As Object)
            mInsuranceOnWage = Value
        End Set
    End Property

    ''' <summary>
    ''' Exposed as Object over an Integer field. Assigning a value converts it to Integer at
    ''' runtime: Nothing becomes 0, and a value that cannot convert throws. Reading returns the
    ''' boxed Integer, never Nothing.
    ''' </summary>
    Public Property HideYear() As Object
        Get
            Return mHideYear
        End Get
        Set(ByVal Value As Object)
            mHideYear = Value
        End Set
    End Property
    Public Property Allowance1() As Object
        Get
            Return mAllowance1
        End Get
        Set(ByVal Value As Object)
            mAllowance1 = Value
        End Set
    End Property

    Public Property Allowance2() As Object
        Get
            Return mAllowance2
        End Get
        Set(ByVal Value As Object)
            mAllowance2 = Value
        End Set
    End Property

    Public Property Allowance3() As Object
        Get
            Return mAllowance3
        End Get
        Set(ByVal Value As Object)
            mAllowance3 = Value
        End Set
    End Property

    ''' <summary>
    ''' Date.MinValue here means the row had no join date or the value was never set.
    ''' </summary>
    Public Property DateJoinWork() As Date
        Get
            Return mDateJoinWork
        End Get
        Set(ByVal Value As Date)
            mDateJoinWork = Value
        End Set
    End Property

    ''' <summary>
    ''' Same rule as DateJoinWork: Date.MinValue stands for no leave date.
    ''' </summary>
    Public Property DateLeaveWork() As Date
        Get
            Return mDateLeaveWork
        End Get
        Set(ByVal Value As Date)
            mDateLeaveWork = Value
        End Set
    End Property

    Public Property PeriodTestWork() As Object
        Get
            Return mPeriodTestWork
        End Get
        Set(ByVal Value As Object)
            mPeriodTestWork = Value
        End Set
    End Property

    Public Property SocialInsurance() As Object
        Get
            Return mSocialInsurance
        End Get
        Set(ByVal Value As Object)
            mSocialInsurance = Value
        End Set
    End Property

    Public Property HealthInsurance() As Object
        Get
            Return mHealthInsurance
        End Get
        Set(ByVal Value As Object)
            mHealthInsurance = Value
        End Set
    End Property

    Public Property UnemploymentInsurance() As Object
        Get
            Return mUnemploymentInsurance
        End Get
        Set(ByVal Value As Object)
            mUnemploymentInsurance = Value
        End Set
    End Property

    Public Property PersonalInsurance() As Object
        Get
            Return mPersonalInsurance
        End Get
        Set(ByVal Value As Object)
            mPersonalInsurance = Value
        End Set
    End Property

    ''' <summary>
    ''' 0 when the row held DBNull or when the parameterized constructor was used.
    ''' </summary>
    Public Property SalaryTypeID() As Integer
        Get
            Return mSalaryTypeID
        End Get
        Set(ByVal Value As Integer)
            mSalaryTypeID = Value
        End Set
    End Property

    ''' <summary>
    ''' Filled only by the row constructors or this setter. The parameterized constructor leaves it
    ''' Nothing.
    ''' </summary>
    Public Property BranchID() As String
        Get
            Return mBranchID
        End Get
        Set(ByVal Value As String)
            mBranchID = Value
        End Set
    End Property
#End Region

End Class
