' Holds one record of balance figures keyed by an account ID, a currency ID and a year value,
' stored as fifty-five plain fields with matching read/write properties. An instance is built in
' one of four ways: empty, from a full positional argument list, or directly from a DataRow or
' DataRowView whose column names match the property names. The two row-based constructors turn
' database nulls into Nothing. The positional constructor and every setter store whatever they are
' given. No member computes, validates or cross-checks any figure, so totals and balancing are
' left to the code that reads the properties.
Option Explicit On

Public Class AccBalanceEntity
#Region " Member Variables "

    ''' <summary>
    ''' Typed String, so in the row constructors the Object returned by IIf is converted to String
    ''' on assignment. A DBNull column leaves this field as Nothing.
    ''' </summary>
    Private m_AccountID As String
    ''' <summary>
    ''' Also a String. It is filled and converted the same way as the account ID, and nothing here
    ''' relates the two values to each other.
    ''' </summary>
    Private m_CurrencyID As String
    ''' <summary>
    ''' Typed Object rather than a number, so it can hold Nothing when the Year column is null.
    ''' Otherwise it keeps whatever boxed type the data source supplied, such as an Integer from an
    ''' integer column.
    ''' </summary>
    Private m_Year As Object
    ''' <summary>
    ''' The opening figures come as two separate pairs, OpenDebit/OpenCredit and
    ''' OpenDebit1/OpenCredit1. Each is read from its own like-named column, and this class never
    ''' combines, nets or compares them.
    ''' </summary>
    Private m_OpenDebit As Object
    Private m_OpenCredit As Object
    ''' <summary>
    ''' This second opening pair is independent of the first. Loading or setting OpenDebit1 never
    ''' touches OpenDebit, and the reverse also holds.
    ''' </summary>
    Private m_OpenDebit1 As Object
    Private m_OpenCredit1 As Object
    ''' <summary>
    ''' Twelve debit slots numbered 01 through 12, matched one for one by the twelve credit slots
    ''' below. All are Object, so a null column is kept as Nothing and stays distinct from a stored
    ''' zero.
    ''' </summary>
    Private m_Debit01 As Object
    Private m_Debit02 As Object
    Private m_Debit03 As Object
    Private m_Debit04 As Object
    Private m_Debit05 As Object
    Private m_Debit06 As Object
    Private m_Debit07 As Object
    Private m_Debit08 As Object
    Private m_Debit09 As Object
    Private m_Debit10 As Object
    Private m_Debit11 As Object
    Private m_Debit12 As Object
    ''' <summary>
    ''' The credit slots pair by number with the debit slots. For example, Credit05 sits beside
    ''' Debit05 in every constructor and in the property list, and the two are loaded from columns
    ''' Debit05 and Credit05.
    ''' </summary>
    Private m_Credit01 As Object
    Private m_Credit02 As Object
    Private m_Credit03 As Object
    Private m_Credit04 As Object
    Private m_Credit05 As Object
    Private m_Credit06 As Object
    Private m_Credit07 As Object
    Private m_Credit08 As Object
    Private m_Credit09 As Object
    Private m_Credit10 As Object
    Private m_Credit11 As Object
    Private m_Credit12 As Object
    ''' <summary>
    ''' A second parallel set of twelve debit slots, named with a 2 before the two-digit number.
    ''' They load from columns Debit201 through Debit212 by the same null-to-Nothing rule as the
    ''' first set.
    ''' </summary>
    Private m_Debit201 As Object
    Private m_Debit202 As Object
    Private m_Debit203 As Object
    Private m_Debit204 As Object
    Private m_Debit205 As Object
    Private m_Debit206 As Object
    Private m_Debit207 As Object
    Private m_Debit208 As Object
    Private m_Debit209 As Object
    Private m_Debit210 As Object
    Private m_Debit211 As Object
    Private m_Debit212 As Object
    ''' <summary>
    ''' The credit half of the second set, Credit201 through Credit212. It is paired by number with
    ''' Debit201 through Debit212, just as the first set pairs Credit01 with Debit01.
    ''' </summary>
    Private m_Credit201 As Object
    Private m_Credit202 As Object
    Private m_Credit203 As Object
    Private m_Credit204 As Object
    Private m_Credit205 As Object
    Private m_Credit206 As Object
    Private m_Credit207 As Object
    Private m_Credit208 As Object
    Private m_Credit209 As Object
    Private m_Credit210 As Object
    Private m_Credit211 As Object
    Private m_Credit212 As Object
#End Region

#Region " Contructors "

    ''' <summary>
    ''' Leaves every field at its default, which is Nothing for both the String and the Object
    ''' fields. Callers are expected to fill values through the properties afterwards, and any
    ''' property read before that returns Nothing.
    ''' </summary>
    Public Sub New()

    End Sub

    ''' <summary>
    ''' Positional constructor that takes all fifty-five values in field order: account, currency,
    ''' year, the four opening values, Debit01–12, Credit01–12, Debit201–212, then Credit201–212.
    ''' Fifty-three of the parameters are Object, so the compiler will not flag two amounts passed
    ''' in swapped positions. Callers must therefore keep this exact order.
    ''' </summary>
    Public Sub New(ByVal _accountID As String, _
            ByVal _currencyID As String, _
            ByVal _year As Object, _
            ByVal _openDebit As Object, _
            ByVal _openCredit As Object, _
            ByVal _openDebit1 As Object, _
            ByVal _openCredit1 As Object, _
            ByVal _debit01 As Object, _
            ByVal _debit02 As Object, _
            ByVal _debit03 As Object, _
            ByVal _debit04 As Object, _
            ByVal _debit05 As Object, _
            ByVal _debit06 As Object, _
            ByVal _debit07 As Object, _
            ByVal _debit08 As Object, _
            ByVal _debit09 As Object, _
            ByVal _debit10 As Object, _
            ByVal _debit11 As Object, _
            ByVal _debit12 As Object, _
            ByVal _credit01 As Object, _
            ByVal _credit02 As Object, _
            ByVal _credit03 As Object, _
            ByVal _credit04 As Object, _
            ByVal _credit05 As Object, _
            ByVal _credit06 As Object, _
            ByVal _credit07 As Object, _
            ByVal _credit08 As Object, _
            ByVal _credit09 As Object, _
            ByVal _credit10 As Object, _
            ByVal _credit11 As Object, _
            ByVal _credit12 As Object, _
            ByVal _debit201 As Object, _
            ByVal _debit202 As Object, _
            ByVal _debit203 As Object, _
            ByVal _debit204 As Object, _
            ByVal _debit205 As Object, _
            ByVal _debit206 As Object, _
            ByVal _debit207 As Object, _
            ByVal _debit208 As Object, _
            ByVal _debit209 As Object, _
            ByVal _debit210 As Object, _
            ByVal _debit211 As Object, _
            ByVal _debit212 As Object, _
            ByVal _credit201 As Object, _
            ByVal _credit202 As Object, _
            ByVal _credit203 As Object, _
            ByVal _credit204 As Object, _
            ByVal _credit205 As Object, _
            ByVal _credit206 As Object, _
            ByVal _credit207 As Object, _
            ByVal _credit208 As Object, _
            ByVal _credit209 As Object, _
            ByVal _credit210 As Object, _
            ByVal _credit211 As Object, _
            ByVal _credit212 As Object)

        ' Values are stored exactly as passed, with no DBNull check. A caller that passes
        ' DBNull.Value gets DBNull.Value back from the property, whereas the row constructors
        ' store Nothing for the same database null.
        m_AccountID = _accountID
        m_CurrencyID = _currencyID
        m_Year = _year
        m_OpenDebit = _openDebit
        m_OpenCredit = _openCredit
        m_OpenDebit1 = _openDebit1
        m_OpenCredit1 = _openCredit1
        ' The debit and credit groups are assigned in the same order as the parameter list. Each
        ' slot takes only its own parameter, so a slot passed Nothing stays Nothing.
        m_Debit01 = _debit01
        m_Debit02 = _debit02
        m_Debit03 = _debit03
        m_Debit04 = _debit04
        m_Debit05 = _debit05
        m_Debit06 = _debit06
        m_Debit07 = _debit07
        m_Debit08 = _debit08
        m_Debit09 = _debit09
        m_Debit10 = _debit10
        m_Debit11 = _debit11
        m_Debit12 = _debit12
        m_Credit01 = _credit01
        m_Credit02 = _credit02
        m_Credit03 = _credit03
        m_Credit04 = _credit04
        m_Credit05 = _credit05
        m_Credit06 = _credit06
        m_Credit07 = _credit07
        m_Credit08 = _credit08
        m_Credit09 = _credit09
        m_Credit10 = _credit10
        m_Credit11 = _credit11
        m_Credit12 = _credit12
        ' The second set is copied one to one like the first. Nothing is summed or derived from
        ' the first set, so the two sets can disagree freely.
        m_Debit201 = _debit201
        m_Debit202 = _debit202
        m_Debit203 = _debit203
        m_Debit204 = _debit204
        m_Debit205 = _debit205
        m_Debit206 = _debit206
        m_Debit207 = _debit207
        m_Debit208 = _debit208
        m_Debit209 = _debit209
        m_Debit210 = _debit210
        m_Debit211 = _debit211
        m_Debit212 = _debit212
        m_Credit201 = _credit201
        m_Credit202 = _credit202
        m_Credit203 = _credit203
        m_Credit204 = _credit204
        m_Credit205 = _credit205
        m_Credit206 = _credit206
        m_Credit207 = _credit207
        m_Credit208 = _credit208
        m_Credit209 = _credit209
        m_Credit210 = _credit210
        m_Credit211 = _credit211
        m_Credit212 = _credit212

    End Sub

    ''' <summary>
    ''' Fills each field from the column with the same name in the row. All fifty-five column names
    ''' must exist in the row's table, because DataRow.Item with an unknown name throws, which stops
    ''' the constructor and returns no instance. A column added or renamed must be changed here, in
    ''' the DataRowView constructor and among the properties.
    ''' </summary>
    Public Sub New(ByVal dr As DataRow)
        ' IIf is an ordinary function, so both the null test and dr.Item("AccountID") are
        ' evaluated before it picks a branch, which means the column is read twice. Worked
        ' example: a DBNull account column yields Nothing, while a column holding "1110" yields
        ' the String "1110".
        m_AccountID = IIf(IsDBNull(dr.Item("AccountID")), Nothing, dr.Item("AccountID"))
        ' Same rule for the currency column. A null value becomes Nothing, not an empty String, so
        ' callers comparing IDs should test for Nothing first.
        m_CurrencyID = IIf(IsDBNull(dr.Item("CurrencyID")), Nothing, dr.Item("CurrencyID"))
        ' The Year column is stored as its own boxed value with no conversion. An integer column
        ' yields an Integer inside the Object, and a null column yields Nothing.
        m_Year = IIf(IsDBNull(dr.Item("Year")), Nothing, dr.Item("Year"))
        ' Worked case: if OpenDebit holds DBNull.Value, IsDBNull returns True and m_OpenDebit
        ' becomes Nothing. If it holds 1500.25, the field holds that same value with no rounding
        ' or change of type.
        m_OpenDebit = IIf(IsDBNull(dr.Item("OpenDebit")), Nothing, dr.Item("OpenDebit"))
        m_OpenCredit = IIf(IsDBNull(dr.Item("OpenCredit")), Nothing, dr.Item("OpenCredit"))
        m_OpenDebit1 = IIf(IsDBNull(dr.Item("OpenDebit1")), Nothing, dr.Item("OpenDebit1"))
        m_OpenCredit1 = IIf(IsDBNull(dr.Item("OpenCredit1")), Nothing, dr.Item("OpenCredit1"))
        ' Each numbered debit column goes through the identical IIf pattern. For example, a null
        ' Debit07 leaves m_Debit07 as Nothing even when Debit06 and Debit08 hold figures.
        m_Debit01 = IIf(IsDBNull(dr.Item("Debit01")), Nothing, dr.Item("Debit01"))
        m_Debit02 = IIf(IsDBNull(dr.Item("Debit02")), Nothing, dr.Item("Debit02"))
        m_Debit03 = IIf(IsDBNull(dr.Item("Debit03")), Nothing, dr.Item("Debit03"))
        m_Debit04 = IIf(IsDBNull(dr.Item("Debit04")), Nothing, dr.Item("Debit04"))
        m_Debit05 = IIf(IsDBNull(dr.Item("Debit05")), Nothing, dr.Item("Debit05"))
        m_Debit06 = IIf(IsDBNull(dr.Item("Debit06")), Nothing, dr.Item("Debit06"))
        m_Debit07 = IIf(IsDBNull(dr.Item("Debit07")), Nothing, dr.Item("Debit07"))
        m_Debit08 = IIf(IsDBNull(dr.Item("Debit08")), Nothing, dr.Item("Debit08"))
        m_Debit09 = IIf(IsDBNull(dr.Item("Debit09")), Nothing, dr.Item("Debit09"))
        m_Debit10 = IIf(IsDBNull(dr.Item("Debit10")), Nothing, dr.Item("Debit10"))
        m_Debit11 = IIf(IsDBNull(dr.Item("Debit11")), Nothing, dr.Item("Debit11"))
        m_Debit12 = IIf(IsDBNull(dr.Item("Debit12")), Nothing, dr.Item("Debit12"))
        ' Credit columns load independently of their matching debits. A row with Debit03 = 100 and
        ' Credit03 null produces a filled Debit03 and a Nothing Credit03, and no netting takes
        ' place.
        m_Credit01 = IIf(IsDBNull(dr.Item("Credit01")), Nothing, dr.Item("Credit01"))
        m_Credit02 = IIf(IsDBNull(dr.Item("Credit02")), Nothing, dr.Item("Credit02"))
        m_Credit03 = IIf(IsDBNull(dr.Item("Credit03")), Nothing, dr.Item("Credit03"))
        m_Credit04 = IIf(IsDBNull(dr.Item("Credit04")), Nothing, dr.Item("Credit04"))
        m_Credit05 = IIf(IsDBNull(dr.Item("Credit05")), Nothing, dr.Item("Credit05"))
        m_Credit06 = IIf(IsDBNull(dr.Item("Credit06")), Nothing, dr.Item("Credit06"))
        m_Credit07 = IIf(IsDBNull(dr.Item("Credit07")), Nothing, dr.Item("Credit07"))
        m_Credit08 = IIf(IsDBNull(dr.Item("Credit08")), Nothing, dr.Item("Credit08"))
        m_Credit09 = IIf(IsDBNull(dr.Item("Credit09")), Nothing, dr.Item("Credit09"))
        m_Credit10 = IIf(IsDBNull(dr.Item("Credit10")), Nothing, dr.Item("Credit10"))
        m_Credit11 = IIf(IsDBNull(dr.Item("Credit11")), Nothing, dr.Item("Credit11"))
        m_Credit12 = IIf(IsDBNull(dr.Item("Credit12")), Nothing, dr.Item("Credit12"))
        ' The second debit set uses the same null-to-Nothing rule as the first. Its column names
        ' carry the extra 2, so Debit201 reads column "Debit201", not "Debit01".
        m_Debit201 = IIf(IsDBNull(dr.Item("Debit201")), Nothing, dr.Item("Debit201"))
        m_Debit202 = IIf(IsDBNull(dr.Item("Debit202")), Nothing, dr.Item("Debit202"))
        m_Debit203 = IIf(IsDBNull(dr.Item("Debit203")), Nothing, dr.Item("Debit203"))
        m_Debit204 = IIf(IsDBNull(dr.Item("Debit204")), Nothing, dr.Item("Debit204"))
        m_Debit205 = IIf(IsDBNull(dr.Item("Debit205")), Nothing, dr.Item("Debit205"))
        m_Debit206 = IIf(IsDBNull(dr.Item("Debit206")), Nothing, dr.Item("Debit206"))
        m_Debit207 = IIf(IsDBNull(dr.Item("Debit207")), Nothing, dr.Item("Debit207"))
        m_Debit208 = IIf(IsDBNull(dr.Item("Debit208")), Nothing, dr.Item("Debit208"))
        m_Debit209 = IIf(IsDBNull(dr.Item("Debit209")), Nothing, dr.Item("Debit209"))
        m_Debit210 = IIf(IsDBNull(dr.Item("Debit210")), Nothing, dr.Item("Debit210"))
        m_Debit211 = IIf(IsDBNull(dr.Item("Debit211")), Nothing, dr.Item("Debit211"))
        m_Debit212 = IIf(IsDBNull(dr.Item("Debit212")), Nothing, dr.Item("Debit212"))
        ' The last twelve reads cover the second credit set. Like every line above, a missing
        ' column name throws at this point, leaving the remaining fields unread.
        m_Credit201 = IIf(IsDBNull(dr.Item("Credit201")), Nothing, dr.Item("Credit201"))
        m_Credit202 = IIf(IsDBNull(dr.Item("Credit202")), Nothing, dr.Item("Credit202"))
        m_Credit203 = IIf(IsDBNull(dr.Item("Credit203")), Nothing, dr.Item("Credit203"))
        m_Credit204 = IIf(IsDBNull(dr.Item("Credit204")), Nothing, dr.Item("Credit204"))
        m_Credit205 = IIf(IsDBNull(dr.Item("Credit205")), Nothing, dr.Item("Credit205"))
        m_Credit206 = IIf(IsDBNull(dr.Item("Credit206")), Nothing, dr.Item("Credit206"))
        m_Credit207 = IIf(IsDBNull(dr.Item("Credit207")), Nothing, dr.Item("Credit207"))
        m_Credit208 = IIf(IsDBNull(dr.Item("Credit208")), Nothing, dr.Item("Credit208"))
        m_Credit209 = IIf(IsDBNull(dr.Item("Credit209")), Nothing, dr.Item("Credit209"))
        m_Credit210 = IIf(IsDBNull(dr.Item("Credit210")), Nothing, dr.Item("Credit210"))
        m_Credit211 = IIf(IsDBNull(dr.Item("Credit211")), Nothing, dr.Item("Credit211"))
        m_Credit212 = IIf(IsDBNull(dr.Item("Credit212")), Nothing, dr.Item("Credit212"))
    End Sub
    ''' <summary>
    ''' Applies the same column-by-column mapping as the DataRow constructor, but reads the values
    ''' through a DataRowView. The two lists are separate copies, so an edit to one must be repeated
    ''' in the other to keep both ways of loading in step.
    ''' </summary>
    Public Sub New(ByVal dr As DataRowView)
        ' As in the DataRow constructor, IIf evaluates both of its arguments, so each column is
        ' fetched twice through the view before the null check chooses Nothing or the fetched
        ' value.
        m_AccountID = IIf(IsDBNull(dr.Item("AccountID")), Nothing, dr.Item("AccountID"))
        m_CurrencyID = IIf(IsDBNull(dr.Item("CurrencyID")), Nothing, dr.Item("CurrencyID"))
        m_Year = IIf(IsDBNull(dr.Item("Year")), Nothing, dr.Item("Year"))
        m_OpenDebit = IIf(IsDBNull(dr.Item("OpenDebit")), Nothing, dr.Item("OpenDebit"))
        m_OpenCredit = IIf(IsDBNull(dr.Item("OpenCredit")), Nothing, dr.Item("OpenCredit"))
        m_OpenDebit1 = IIf(IsDBNull(dr.Item("OpenDebit1")), Nothing, dr.Item("OpenDebit1"))
        m_OpenCredit1 = IIf(IsDBNull(dr.Item("OpenCredit1")), Nothing, dr.Item("OpenCredit1"))
        m_Debit01 = IIf(IsDBNull(dr.Item("Debit01")), Nothing, dr.Item("Debit01"))
        m_Debit02 = IIf(IsDBNull(dr.Item("Debit02")), Nothing, dr.Item("Debit02"))
        m_Debit03 = IIf(IsDBNull(dr.Item("Debit03")), Nothing, dr.Item("Debit03"))
        m_Debit04 = IIf(IsDBNull(dr.Item("Debit04")), Nothing, dr.Item("Debit04"))
        m_Debit05 = IIf(IsDBNull(dr.Item("Debit05")), Nothing, dr.Item("Debit05"))
        m_Debit06 = IIf(IsDBNull(dr.Item("Debit06")), Nothing, dr.Item("Debit06"))
        m_Debit07 = IIf(IsDBNull(dr.Item("Debit07")), Nothing, dr.Item("Debit07"))
        m_Debit08 = IIf(IsDBNull(dr.Item("Debit08")), Nothing, dr.Item("Debit08"))
        m_Debit09 = IIf(IsDBNull(dr.Item("Debit09")), Nothing, dr.Item("Debit09"))
        m_Debit10 = IIf(IsDBNull(dr.Item("Debit10")), Nothing, dr.Item("Debit10"))
        m_Debit11 = IIf(IsDBNull(dr.Item("Debit11")), Nothing, dr.Item("Debit11"))
        m_Debit12 = IIf(IsDBNull(dr.Item("Debit12")), Nothing, dr.Item("Debit12"))
        m_Credit01 = IIf(IsDBNull(dr.Item("Credit01")), Nothing, dr.Item("Credit01"))
        m_Credit02 = IIf(IsDBNull(dr.Item("Credit02")), Nothing, dr.Item("Credit02"))
        m_Credit03 = IIf(IsDBNull(dr.Item("Credit03")), Nothing, dr.Item("Credit03"))
        m_Credit04 = IIf(IsDBNull(dr.Item("Credit04")), Nothing, dr.Item("Credit04"))
        m_Credit05 = IIf(IsDBNull(dr.Item("Credit05")), Nothing, dr.Item("Credit05"))
        m_Credit06 = IIf(IsDBNull(dr.Item("Credit06")), Nothing, dr.Item("Credit06"))
        m_Credit07 = IIf(IsDBNull(dr.Item("Credit07")), Nothing, dr.Item("Credit07"))
        m_Credit08 = IIf(IsDBNull(dr.Item("Credit08")), Nothing, dr.Item("Credit08"))
        m_Credit09 = IIf(IsDBNull(dr.Item("Credit09")), Nothing, dr.Item("Credit09"))
        m_Credit10 = IIf(IsDBNull(dr.Item("Credit10")), Nothing, dr.Item("Credit10"))
        m_Credit11 = IIf(IsDBNull(dr.Item("Credit11")), Nothing, dr.Item("Credit11"))
        m_Credit12 = IIf(IsDBNull(dr.Item("Credit12")), Nothing, dr.Item("Credit12"))
        ' The second set loads in the same order as in the DataRow constructor. Keeping these
        ' blocks parallel makes any mismatched column name easier to spot by comparison.
        m_Debit201 = IIf(IsDBNull(dr.Item("Debit201")), Nothing, dr.Item("Debit201"))
        m_Debit202 = IIf(IsDBNull(dr.Item("Debit202")), Nothing, dr.Item("Debit202"))
        m_Debit203 = IIf(IsDBNull(dr.Item("Debit203")), Nothing, dr.Item("Debit203"))
        m_Debit204 = IIf(IsDBNull(dr.Item("Debit204")), Nothing, dr.Item("Debit204"))
        m_Debit205 = IIf(IsDBNull(dr.Item("Debit205")), Nothing, dr.Item("Debit205"))
        m_Debit206 = IIf(IsDBNull(dr.Item("Debit206")), Nothing, dr.Item("Debit206"))
        m_Debit207 = IIf(IsDBNull(dr.Item("Debit207")), Nothing, dr.Item("Debit207"))
        m_Debit208 = IIf(IsDBNull(dr.Item("Debit208")), Nothing, dr.Item("Debit208"))
        m_Debit209 = IIf(IsDBNull(dr.Item("Debit209")), Nothing, dr.Item("Debit209"))
        m_Debit210 = IIf(IsDBNull(dr.Item("Debit210")), Nothing, dr.Item("Debit210"))
        m_Debit211 = IIf(IsDBNull(dr.Item("Debit211")), Nothing, dr.Item("Debit211"))
        m_Debit212 = IIf(IsDBNull(dr.Item("Debit212")), Nothing, dr.Item("Debit212"))
        m_Credit201 = IIf(IsDBNull(dr.Item("Credit201")), Nothing, dr.Item("Credit201"))
        m_Credit202 = IIf(IsDBNull(dr.Item("Credit202")), Nothing, dr.Item("Credit202"))
        m_Credit203 = IIf(IsDBNull(dr.Item("Credit203")), Nothing, dr.Item("Credit203"))
        m_Credit204 = IIf(IsDBNull(dr.Item("Credit204")), Nothing, dr.Item("Credit204"))
        m_Credit205 = IIf(IsDBNull(dr.Item("Credit205")), Nothing, dr.Item("Credit205"))
        m_Credit206 = IIf(IsDBNull(dr.Item("Credit206")), Nothing, dr.Item("Credit206"))
        m_Credit207 = IIf(IsDBNull(dr.Item("Credit207")), Nothing, dr.Item("Credit207"))
        m_Credit208 = IIf(IsDBNull(dr.Item("Credit208")), Nothing, dr.Item("Credit208"))
        m_Credit209 = IIf(IsDBNull(dr.Item("Credit209")), Nothing, dr.Item("Credit209"))
        m_Credit210 = IIf(IsDBNull(dr.Item("Credit210")), Nothing, dr.Item("Credit210"))
        m_Credit211 = IIf(IsDBNull(dr.Item("Credit211")), Nothing, dr.Item("Credit211"))
        ' This is the last assignment. If every named column exists, every field now reflects the
        ' view's row, and a column missing from the view throws before the instance is returned.
        m_Credit212 = IIf(IsDBNull(dr.Item("Credit212")), Nothing, dr.Item("Credit212"))
    End Sub
#End Region

#Region " Properties "

    ''' <summary>
    ''' Plain pass-through. The setter stores the given String, including Nothing, with no trimming,
    ''' no format check and no lookup against any other value.
    ''' </summary>
    Public Property AccountID() As String
        Get
            Return m_AccountID
        End Get
        Set(ByVal value As String)
            m_AccountID = value
        End Set
    End Property

    ''' <summary>
    ''' Same pass-through as AccountID. Changing the currency does not convert or clear any stored
    ''' amount.
    ''' </summary>
    Public Property CurrencyID() As String
        Get
            Return m_CurrencyID
        End Get
        Set(ByVal value As String)
            m_CurrencyID = value
        End Set
    End Property

    ''' <summary>
    ''' Typed Object, so the setter accepts any value, not only a year number. Readers should check
    ''' for Nothing, which the row constructors use for a null Year column.
    ''' </summary>
    Public Property Year() As Object
        Get
            Return m_Year
        End Get
        Set(ByVal value As Object)
            m_Year = value
        End Set
    End Property

    ''' <summary>
    ''' Like every amount property, the getter returns the stored Object as it is and the setter
    ''' replaces it without conversion. A caller may set a String or DBNull.Value, and later readers
    ''' receive that exact value.
    ''' </summary>
    Public Property OpenDebit() As Object
        Get
            Return m_OpenDebit
        End Get
        Set(ByVal value As Object)
            m_OpenDebit = value
        End Set
    End Property

    ''' <summary>
    ''' Reads and writes only the first opening credit. OpenDebit is not adjusted when this changes,
    ''' so any balance check must be done by the caller.
    ''' </summary>
    Public Property OpenCredit() As Object
        Get
            Return m_OpenCredit
        End Get
        Set(ByVal value As Object)
            m_OpenCredit = value
        End Set
    End Property

    ''' <summary>
    ''' Gives access to the second opening-debit slot, which is independent of OpenDebit. Setting
    ''' one leaves the other unchanged.
    ''' </summary>
    Public Property OpenDebit1() As Object
        Get
            Return m_OpenDebit1
        End Get
        Set(ByVal value As Object)
            m_OpenDebit1 = value
        End Set
    End Property

    ''' <summary>
    ''' The second opening credit, the partner of OpenDebit1. It is loaded from column "OpenCredit1"
    ''' and has no link to OpenCredit.
    ''' </summary>
    Public Property OpenCredit1() As Object
        Get
            Return m_OpenCredit1
        End Get
        Set(ByVal value As Object)
            m_OpenCredit1 = value
        End Set
    End Property

    ''' <summary>
    ''' First of twelve numbered debit properties. Each DebitNN property reads and writes only its
    ''' own field and no running total is kept, so changing Debit03 leaves every other figure
    ''' untouched.
    ''' </summary>
    Public Property Debit01() As Object
        Get
            Return m_Debit01
        End Get
        Set(ByVal value As Object)
            m_Debit01 = value
        End Set
    End Property

    Public Property Debit02() As Object
        Get
            Return m_Debit02
        End Get
        Set(ByVal value As Object)
            m_Debit02 = value
        End Set
    End Property

    Public Property Debit03() As Object
        Get
            Return m_Debit03
        End Get
        Set(ByVal value As Object)
            m_Debit03 = value
        End Set
    End Property

    Public Property Debit04() As Object
        Get
            Return m_Debit04
        End Get
        Set(ByVal value As Object)
            m_Debit04 = value
        End Set
    End Property

    Public Property Debit05() As Object
        Get
            Return m_Debit05
        End Get
        Set(ByVal value As Object)
            m_Debit05 = value
        End Set
    End Property

    Public Property Debit06() As Object
        Get
            Return m_Debit06
        End Get
        Set(ByVal value As Object)
            m_Debit06 = value
        End Set
    End Property

    Public Property Debit07() As Object
        Get
            Return m_Debit07
        End Get
        Set(ByVal value As Object)
            m_Debit07 = value
        End Set
    End Property

    Public Property Debit08() As Object
        Get
            Return m_Debit08
        End Get
        Set(ByVal value As Object)
            m_Debit08 = value
        End Set
    End Property

    Public Property Debit09() As Object
        Get
            Return m_Debit09
        End Get
        Set(ByVal value As Object)
            m_Debit09 = value
        End Set
    End Property

    Public Property Debit10() As Object
        Get
            Return m_Debit10
        End Get
        Set(ByVal value As Object)
            m_Debit10 = value
        End Set
    End Property

    Public Property Debit11() As Object
        Get
            Return m_Debit11
        End Get
        Set(ByVal value As Object)
            m_Debit11 = value
        End Set
    End Property

    ''' <summary>
    ''' The last of the first debit set. No property here indexes the slots by number, so code that
    ''' loops over them must name each property in turn.
    ''' </summary>
    Public Property Debit12() As Object
        Get
            Return m_Debit12
        End Get
        Set(ByVal value As Object)
            m_Debit12 = value
        End Set
    End Property

    ''' <summary>
    ''' The credit properties mirror the debits number for number. For example, Credit01 pairs with
    ''' Debit01 and is loaded from column "Credit01".
    ''' </summary>
    Public Property Credit01() As Object
        Get
            Return m_Credit01
        End Get
        Set(ByVal value As Object)
            m_Credit01 = value
        End Set
    End Property

    Public Property Credit02() As Object
        Get
            Return m_Credit02
        End Get
        Set(ByVal value As Object)
            m_Credit02 = value
        End Set
    End Property

    Public Property Credit03() As Object
        Get
            Return m_Credit03
        End Get
        Set(ByVal value As Object)
            m_Credit03 = value
        End Set
    End Property

    Public Property Credit04() As Object
        Get
            Return m_Credit04
        End Get
        Set(ByVal value As Object)
            m_Credit04 = value
        End Set
    End Property

    Public Property Credit05() As Object
        Get
            Return m_Credit05
        End Get
        Set(ByVal value As Object)
            m_Credit05 = value
        End Set
    End Property

    Public Property Credit06() As Object
        Get
            Return m_Credit06
        End Get
        Set(ByVal value As Object)
            m_Credit06 = value
        End Set
    End Property

    Public Property Credit07() As Object
        Get
            Return m_Credit07
        End Get
        Set(ByVal value As Object)
            m_Credit07 = value
        End Set
    End Property

    Public Property Credit08() As Object
        Get
            Return m_Credit08
        End Get
        Set(ByVal value As Object)
            m_Credit08 = value
        End Set
    End Property

    Public Property Credit09() As Object
        Get
            Return m_Credit09
        End Get
        Set(ByVal value As Object)
            m_Credit09 = value
        End Set
    End Property

    Public Property Credit10() As Object
        Get
            Return m_Credit10
        End Get
        Set(ByVal value As Object)
            m_Credit10 = value
        End Set
    End Property

    Public Property Credit11() As Object
        Get
            Return m_Credit11
        End Get
        Set(ByVal value As Object)
            m_Credit11 = value
        End Set
    End Property

    ''' <summary>
    ''' Closes the first credit set. Values set here are not reflected in Credit212 or any other
    ''' slot.
    ''' </summary>
    Public Property Credit12() As Object
        Get
            Return m_Credit12
        End Get
        Set(ByVal value As Object)
            m_Credit12 = value
        End Set
    End Property

    ''' <summary>
    ''' First property of the second debit set. It maps to field m_Debit201 and column "Debit201",
    ''' and behaves exactly like Debit01.
    ''' </summary>
    Public Property Debit201() As Object
        Get
            Return m_Debit201
        End Get
        Set(ByVal value As Object)
            m_Debit201 = value
        End Set
    End Property

    Public Property Debit202() As Object
        Get
            Return m_Debit202
        End Get
        Set(ByVal value As Object)
            m_Debit202 = value
        End Set
    End Property

    Public Property Debit203() As Object
        Get
            Return m_Debit203
        End Get
        Set(ByVal value As Object)
            m_Debit203 = value
        End Set
    End Property

    Public Property Debit204() As Object
        Get
            Return m_Debit204
        End Get
        Set(ByVal value As Object)
            m_Debit204 = value
        End Set
    End Property

    Public Property Debit205() As Object
        Get
            Return m_Debit205
        End Get
        Set(ByVal value As Object)
            m_Debit205 = value
        End Set
    End Property

    Public Property Debit206() As Object
        Get
            Return m_Debit206
        End Get
        Set(ByVal value As Object)
            m_Debit206 = value
        End Set
    End Property

    Public Property Debit207() As Object
        Get
            Return m_Debit207
        End Get
        Set(ByVal value As Object)
            m_Debit207 = value
        End Set
    End Property

    Public Property Debit208() As Object
        Get
            Return m_Debit208
        End Get
        Set(ByVal value As Object)
            m_Debit208 = value
        End Set
    End Property

    Public Property Debit209() As Object
        Get
            Return m_Debit209
        End Get
        Set(ByVal value As Object)
            m_Debit209 = value
        End Set
    End Property

    Public Property Debit210() As Object
        Get
            Return m_Debit210
        End Get
        Set(ByVal value As Object)
            m_Debit210 = value
        End Set
    End Property

    Public Property Debit211() As Object
        Get
            Return m_Debit211
        End Get
        Set(ByVal value As Object)
            m_Debit211 = value
        End Set
    End Property

    ''' <summary>
    ''' Last of the second debit set. Like the others, it stores Nothing, numbers or any other
    ''' Object unchanged.
    ''' </summary>
    Public Property Debit212() As Object
        Get
            Return m_Debit212
        End Get
        Set(ByVal value As Object)
            m_Debit212 = value
        End Set
    End Property

    ''' <summary>
    ''' First property of the second credit set. It is paired by number with Debit201, and neither
    ''' property affects the other.
    ''' </summary>
    Public Property Credit201() As Object
        Get
            Return m_Credit201
        End Get
        Set(ByVal value As Object)
            m_Credit201 = value
        End Set
    End Property

    Public Property Credit202() As Object
        Get
            Return m_Credit202
        End Get
        Set(ByVal value As Object)
            m_Credit202 = value
        End Set
    End Property

    Public Property Credit203() As Object
        Get
            Return m_Credit203
        End Get
        Set(ByVal value As Object)
            m_Credit203 = value
        End Set
    End Property

    Public Property Credit204() As Object
        Get
            Return m_Credit204
        End Get
        Set(ByVal value As Object)
            m_Credit204 = value
        End Set
    End Property

    Public Property Credit205() As Object
        Get
            Return m_Credit205
        End Get
        Set(ByVal value As Object)
            m_Credit205 = value
        End Set
    End Property

    Public Property Credit206() As Object
        Get
            Return m_Credit206
        End Get
        Set(ByVal value As Object)
            m_Credit206 = value
        End Set
    End Property

    Public Property Credit207() As Object
        Get
            Return m_Credit207
        End Get
        Set(ByVal value As Object)
            m_Credit207 = value
        End Set
    End Property

    Public Property Credit208() As Object
        Get
            Return m_Credit208
        End Get
        Set(ByVal value As Object)
            m_Credit208 = value
        End Set
    End Property

    Public Property Credit209() As Object
        Get
            Return m_Credit209
        End Get
        Set(ByVal value As Object)
            m_Credit209 = value
        End Set
    End Property

    Public Property Credit210() As Object
        Get
            Return m_Credit210
        End Get
        Set(ByVal value As Object)
            m_Credit210 = value
        End Set
    End Property

    Public Property Credit211() As Object
        Get
            Return m_Credit211
        End Get
        Set(ByVal value As Object)
            m_Credit211 = value
        End Set
    End Property

    ''' <summary>
    ''' Final property. Adding a new column takes a field, a constructor parameter with its
    ''' assignment, a line in each row constructor and a property shaped like this one.
    ''' </summary>
    Public Property Credit212() As Object
        Get
            Return m_Credit212
        End Get
        Set(ByVal value As Object)
            m_Credit212 = value
        End Set
    End Property
#End Region

End Class
