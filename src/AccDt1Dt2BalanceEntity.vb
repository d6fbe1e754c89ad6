''' <summary>
''' Holds a balance record that adds two detail identifiers to the members inherited from
''' AccBalanceEntity. Three constructors fill the same set of members: one takes positional
''' arguments, and two read identically named columns from a DataRow or a DataRowView, turning
''' DBNull into Nothing. The parameterless constructor leaves every member unset, so callers assign
''' values afterward through properties. Inherited values are always set through base-class
''' properties. The two detail IDs live in private fields exposed by Detail1ID and Detail2ID.
''' </summary>
Public Class AccDt1Dt2BalanceEntity
    Inherits AccBalanceEntity

    ''' <summary>
    ''' Backing store for Detail1ID. The row-based constructors write it directly instead of going
    ''' through the property. It stays Nothing when the source column holds DBNull.
    ''' </summary>
    Private m_Detail1ID As String
    ''' <summary>
    ''' Backing store for Detail2ID, filled the same way as m_Detail1ID, including the
    ''' DBNull-to-Nothing rule.
    ''' </summary>
    Private m_Detail2ID As String

#Region " Constructors "
    ''' <summary>
    ''' Sets nothing itself, so both detail fields start as Nothing and inherited members keep
    ''' whatever the base constructor gives them; callers are expected to fill the object through
    ''' its properties.
    ''' </summary>
    Public Sub New()

    End Sub
    ''' <summary>
    ''' Arguments are bound purely by position, and every amount is typed Object, so swapping two of
    ''' them still compiles and silently stores values in the wrong members. The order is account,
    ''' two detail IDs, currency, year, four opening values, then four series of twelve: debit
    ''' 01-12, credit 01-12, debit 201-212, credit 201-212. No DBNull conversion happens here;
    ''' whatever the caller passes goes to the setters unchanged.
    ''' </summary>
    Public Sub New(ByVal _accountID As String, ByVal _detail1ID As String, ByVal _detail2ID As String, ByVal _currencyID As String, ByVal _year As Object, _
    ByVal _openDebit As Object, ByVal _openCredit As Object, ByVal _openDebit1 As Object, ByVal _openCredit1 As Object, ByVal _debit01 As Object, ByVal _debit02 As Object, ByVal _debit03 As Object, ByVal _debit04 As Object, _
    ByVal _debit05 As Object, ByVal _debit06 As Object, ByVal _debit07 As Object, ByVal _debit08 As Object, ByVal _debit09 As Object, ByVal _debit10 As Object, ByVal _debit11 As Object, ByVal _debit12 As Object, ByVal _credit01 As Object, ByVal _credit02 As Object, _
    ByVal _credit03 As Object, ByVal _credit04 As Object, ByVal _credit05 As Object, ByVal _credit06 As Object, ByVal _credit07 As Object, ByVal _credit08 As Object, ByVal _credit09 As Object, ByVal _credit10 As Object, ByVal _credit11 As Object, ByVal _credit12 As Object, _
    ByVal _debit201 As Object, ByVal _debit202 As Object, ByVal _debit203 As Object, ByVal _debit204 As Object, ByVal _debit205 As Object, ByVal _debit206 As Object, ByVal _debit207 As Object, ByVal _debit208 As Object, ByVal _debit209 As Object, ByVal _debit210 As Object, ByVal _debit211 As Object, ByVal _debit212 As Object, _
    ByVal _credit201 As Object, ByVal _credit202 As Object, ByVal _credit203 As Object, ByVal _credit204 As Object, ByVal _credit205 As Object, ByVal _credit206 As Object, ByVal _credit207 As Object, ByVal _credit208 As Object, ByVal _credit209 As Object, ByVal _credit210 As Object, ByVal _credit211 As Object, ByVal _credit212 As Object)
        ' Every assignment here is independent of the others, so their order carries no meaning
        ' beyond mirroring the parameter list.
        Me.AccountID = _accountID
        ' Goes through the Detail1ID setter, which only stores the value into m_Detail1ID, so the
        ' result matches the direct field writes in the row constructors.
        Me.Detail1ID = _detail1ID
        Me.Detail2ID = _detail2ID
        Me.CurrencyID = _currencyID
        Me.Year = _year
        Me.OpenDebit = _openDebit
        Me.OpenCredit = _openCredit
        Me.OpenDebit1 = _openDebit1
        Me.OpenCredit1 = _openCredit1
        ' First series of twelve debit values, numbered 01 to 12, followed by the matching credit
        ' series.
        Me.Debit01 = _debit01
        Me.Debit02 = _debit02
        Me.Debit03 = _debit03
        Me.Debit04 = _debit04
        Me.Debit05 = _debit05
        Me.Debit06 = _debit06
        Me.Debit07 = _debit07
        Me.Debit08 = _debit08
        Me.Debit09 = _debit09
        Me.Debit10 = _debit10
        Me.Debit11 = _debit11
        Me.Debit12 = _debit12
        Me.Credit01 = _credit01
        Me.Credit02 = _credit02
        Me.Credit03 = _credit03
        Me.Credit04 = _credit04
        Me.Credit05 = _credit05
        Me.Credit06 = _credit06
        Me.Credit07 = _credit07
        Me.Credit08 = _credit08
        Me.Credit09 = _credit09
        Me.Credit10 = _credit10
        Me.Credit11 = _credit11
        Me.Credit12 = _credit12
        ' The 201-212 series is a separate set of members from Debit01-Debit12; keep the two
        ' series apart when editing, since the names differ by only one digit.
        Me.Debit201 = _debit201
        Me.Debit202 = _debit202
        Me.Debit203 = _debit203
        Me.Debit204 = _debit204
        Me.Debit205 = _debit205
        Me.Debit206 = _debit206
        Me.Debit207 = _debit207
        Me.Debit208 = _debit208
        Me.Debit209 = _debit209
        Me.Debit210 = _debit210
        Me.Debit211 = _debit211
        Me.Debit212 = _debit212
        ' Last series of twelve credit values, closing the 57 assignments that match the parameter
        ' list one for one.
        Me.Credit201 = _credit201
        Me.Credit202 = _credit202
        Me.Credit203 = _credit203
        Me.Credit204 = _credit204
        Me.Credit205 = _credit205
        Me.Credit206 = _credit206
        Me.Credit207 = _credit207
        Me.Credit208 = _credit208
        Me.Credit209 = _credit209
        Me.Credit210 = _credit210
        Me.Credit211 = _credit211
        Me.Credit212 = _credit212
    End Sub

    ''' <summary>
    ''' Reads 57 columns by name: nine single values (account, two detail IDs, currency, year, four
    ''' opening values) plus four series of twelve. A column missing from the row makes dr.Item
    ''' throw, so whatever query fills the table must return every one of these names.
    ''' </summary>
    Public Sub New(ByVal dr As DataRow)
        ' IIf is an ordinary function, so both branches are evaluated and dr.Item is read twice
        ' for each column. Example: a DBNull AccountID stores Nothing, while a stored value of
        ' "1111" stores "1111". The result comes back as Object and is handed to the base property
        ' as is.
        Me.AccountID = IIf(IsDBNull(dr.Item("AccountID")), Nothing, dr.Item("AccountID"))
        ' Writes the field directly rather than through the Detail1ID property, which gives the
        ' same outcome because the setter only stores. Assigning the Object result of IIf to a
        ' String field depends on implicit late-bound conversion, so a numeric column value such
        ' as 5 ends up as the string "5".
        m_Detail1ID = IIf(IsDBNull(dr.Item("Detail1ID")), Nothing, dr.Item("Detail1ID"))
        m_Detail2ID = IIf(IsDBNull(dr.Item("Detail2ID")), Nothing, dr.Item("Detail2ID"))
        Me.CurrencyID = IIf(IsDBNull(dr.Item("CurrencyID")), Nothing, dr.Item("CurrencyID"))
        Me.Year = IIf(IsDBNull(dr.Item("Year")), Nothing, dr.Item("Year"))
        ' The four opening values are read before the period series and follow the same
        ' DBNull-to-Nothing rule.
        Me.OpenDebit = IIf(IsDBNull(dr.Item("OpenDebit")), Nothing, dr.Item("OpenDebit"))
        Me.OpenCredit = IIf(IsDBNull(dr.Item("OpenCredit")), Nothing, dr.Item("OpenCredit"))
        Me.OpenDebit1 = IIf(IsDBNull(dr.Item("OpenDebit1")), Nothing, dr.Item("OpenDebit1"))
        Me.OpenCredit1 = IIf(IsDBNull(dr.Item("OpenCredit1")), Nothing, dr.Item("OpenCredit1"))

        ' From here on, the four series of twelve columns are read in the same order as the
        ' positional constructor's parameters.
        Me.Debit01 = IIf(IsDBNull(dr.Item("Debit01")), Nothing, dr.Item("Debit01"))
        Me.Debit02 = IIf(IsDBNull(dr.Item("Debit02")), Nothing, dr.Item("Debit02"))
        Me.Debit03 = IIf(IsDBNull(dr.Item("Debit03")), Nothing, dr.Item("Debit03"))
        Me.Debit04 = IIf(IsDBNull(dr.Item("Debit04")), Nothing, dr.Item("Debit04"))
        Me.Debit05 = IIf(IsDBNull(dr.Item("Debit05")), Nothing, dr.Item("Debit05"))
        Me.Debit06 = IIf(IsDBNull(dr.Item("Debit06")), Nothing, dr.Item("Debit06"))
        Me.Debit07 = IIf(IsDBNull(dr.Item("Debit07")), Nothing, dr.Item("Debit07"))
        Me.Debit08 = IIf(IsDBNull(dr.Item("Debit08")), Nothing, dr.Item("Debit08"))
        Me.Debit09 = IIf(IsDBNull(dr.Item("Debit09")), Nothing, dr.Item("Debit09"))
        Me.Debit10 = IIf(IsDBNull(dr.Item("Debit10")), Nothing, dr.Item("Debit10"))
        Me.Debit11 = IIf(IsDBNull(dr.Item("Debit11")), Nothing, dr.Item("Debit11"))
        Me.Debit12 = IIf(IsDBNull(dr.Item("Debit12")), Nothing, dr.Item("Debit12"))

        Me.Credit01 = IIf(IsDBNull(dr.Item("Credit01")), Nothing, dr.Item("Credit01"))
        Me.Credit02 = IIf(IsDBNull(dr.Item("Credit02")), Nothing, dr.Item("Credit02"))
        Me.Credit03 = IIf(IsDBNull(dr.Item("Credit03")), Nothing, dr.Item("Credit03"))
        Me.Credit04 = IIf(IsDBNull(dr.Item("Credit04")), Nothing, dr.Item("Credit04"))
        Me.Credit05 = IIf(IsDBNull(dr.Item("Credit05")), Nothing, dr.Item("Credit05"))
        Me.Credit06 = IIf(IsDBNull(dr.Item("Credit06")), Nothing, dr.Item("Credit06"))
        Me.Credit07 = IIf(IsDBNull(dr.Item("Credit07")), Nothing, dr.Item("Credit07"))
        Me.Credit08 = IIf(IsDBNull(dr.Item("Credit08")), Nothing, dr.Item("Credit08"))
        Me.Credit09 = IIf(IsDBNull(dr.Item("Credit09")), Nothing, dr.Item("Credit09"))
        Me.Credit10 = IIf(IsDBNull(dr.Item("Credit10")), Nothing, dr.Item("Credit10"))
        Me.Credit11 = IIf(IsDBNull(dr.Item("Credit11")), Nothing, dr.Item("Credit11"))
        Me.Credit12 = IIf(IsDBNull(dr.Item("Credit12")), Nothing, dr.Item("Credit12"))

        ' The second debit series, Debit201-Debit212, is read from its own columns and never from
        ' Debit01-Debit12.
        Me.Debit201 = IIf(IsDBNull(dr.Item("Debit201")), Nothing, dr.Item("Debit201"))
        Me.Debit202 = IIf(IsDBNull(dr.Item("Debit202")), Nothing, dr.Item("Debit202"))
        Me.Debit203 = IIf(IsDBNull(dr.Item("Debit203")), Nothing, dr.Item("Debit203"))
        Me.Debit204 = IIf(IsDBNull(dr.Item("Debit204")), Nothing, dr.Item("Debit204"))
        Me.Debit205 = IIf(IsDBNull(dr.Item("Debit205")), Nothing, dr.Item("Debit205"))
        Me.Debit206 = IIf(IsDBNull(dr.Item("Debit206")), Nothing, dr.Item("Debit206"))
        Me.Debit207 = IIf(IsDBNull(dr.Item("Debit207")), Nothing, dr.Item("Debit207"))
        Me.Debit208 = IIf(IsDBNull(dr.Item("Debit208")), Nothing, dr.Item("Debit208"))
        Me.Debit209 = IIf(IsDBNull(dr.Item("Debit209")), Nothing, dr.Item("Debit209"))
        Me.Debit210 = IIf(IsDBNull(dr.Item("Debit210")), Nothing, dr.Item("Debit210"))
        Me.Debit211 = IIf(IsDBNull(dr.Item("Debit211")), Nothing, dr.Item("Debit211"))
        Me.Debit212 = IIf(IsDBNull(dr.Item("Debit212")), Nothing, dr.Item("Debit212"))

        Me.Credit201 = IIf(IsDBNull(dr.Item("Credit201")), Nothing, dr.Item("Credit201"))
        Me.Credit202 = IIf(IsDBNull(dr.Item("Credit202")), Nothing, dr.Item("Credit202"))
        Me.Credit203 = IIf(IsDBNull(dr.Item("Credit203")), Nothing, dr.Item("Credit203"))
        Me.Credit204 = IIf(IsDBNull(dr.Item("Credit204")), Nothing, dr.Item("Credit204"))
        Me.Credit205 = IIf(IsDBNull(dr.Item("Credit205")), Nothing, dr.Item("Credit205"))
        Me.Credit206 = IIf(IsDBNull(dr.Item("Credit206")), Nothing, dr.Item("Credit206"))
        Me.Credit207 = IIf(IsDBNull(dr.Item("Credit207")), Nothing, dr.Item("Credit207"))
        Me.Credit208 = IIf(IsDBNull(dr.Item("Credit208")), Nothing, dr.Item("Credit208"))
        Me.Credit209 = IIf(IsDBNull(dr.Item("Credit209")), Nothing, dr.Item("Credit209"))
        Me.Credit210 = IIf(IsDBNull(dr.Item("Credit210")), Nothing, dr.Item("Credit210"))
        Me.Credit211 = IIf(IsDBNull(dr.Item("Credit211")), Nothing, dr.Item("Credit211"))
        Me.Credit212 = IIf(IsDBNull(dr.Item("Credit212")), Nothing, dr.Item("Credit212"))
    End Sub
    ''' <summary>
    ''' Mirrors the DataRow constructor line for line but reads through the view's indexer, so
    ''' values come from the row version that the view exposes. Any column added, removed or renamed
    ''' must be changed in both constructors, and in the positional one, to keep the three
    ''' consistent.
    ''' </summary>
    Public Sub New(ByVal dr As DataRowView)
        ' The same double-read IIf pattern applies, so a DBNull cell in the view becomes Nothing.
        Me.AccountID = IIf(IsDBNull(dr.Item("AccountID")), Nothing, dr.Item("AccountID"))
        ' Like the DataRow version, this stores straight into the backing field and converts the
        ' Object value to String implicitly.
        m_Detail1ID = IIf(IsDBNull(dr.Item("Detail1ID")), Nothing, dr.Item("Detail1ID"))
        m_Detail2ID = IIf(IsDBNull(dr.Item("Detail2ID")), Nothing, dr.Item("Detail2ID"))
        Me.CurrencyID = IIf(IsDBNull(dr.Item("CurrencyID")), Nothing, dr.Item("CurrencyID"))
        Me.Year = IIf(IsDBNull(dr.Item("Year")), Nothing, dr.Item("Year"))
        Me.OpenDebit = IIf(IsDBNull(dr.Item("OpenDebit")), Nothing, dr.Item("OpenDebit"))
        Me.OpenCredit = IIf(IsDBNull(dr.Item("OpenCredit")), Nothing, dr.Item("OpenCredit"))
        Me.OpenDebit1 = IIf(IsDBNull(dr.Item("OpenDebit1")), Nothing, dr.Item("OpenDebit1"))
        Me.OpenCredit1 = IIf(IsDBNull(dr.Item("OpenCredit1")), Nothing, dr.Item("OpenCredit1"))

        Me.Debit01 = IIf(IsDBNull(dr.Item("Debit01")), Nothing, dr.Item("Debit01"))
        Me.Debit02 = IIf(IsDBNull(dr.Item("Debit02")), Nothing, dr.Item("Debit02"))
        Me.Debit03 = IIf(IsDBNull(dr.Item("Debit03")), Nothing, dr.Item("Debit03"))
        Me.Debit04 = IIf(IsDBNull(dr.Item("Debit04")), Nothing, dr.Item("Debit04"))
        Me.Debit05 = IIf(IsDBNull(dr.Item("Debit05")), Nothing, dr.Item("Debit05"))
        Me.Debit06 = IIf(IsDBNull(dr.Item("Debit06")), Nothing, dr.Item("Debit06"))
        Me.Debit07 = IIf(IsDBNull(dr.Item("Debit07")), Nothing, dr.Item("Debit07"))
        Me.Debit08 = IIf(IsDBNull(dr.Item("Debit08")), Nothing, dr.Item("Debit08"))
        Me.Debit09 = IIf(IsDBNull(dr.Item("Debit09")), Nothing, dr.Item("Debit09"))
        Me.Debit10 = IIf(IsDBNull(dr.Item("Debit10")), Nothing, dr.Item("Debit10"))
        Me.Debit11 = IIf(IsDBNull(dr.Item("Debit11")), Nothing, dr.Item("Debit11"))
        Me.Debit12 = IIf(IsDBNull(dr.Item("Debit12")), Nothing, dr.Item("Debit12"))

        Me.Credit01 = IIf(IsDBNull(dr.Item("Credit01")), Nothing, dr.Item("Credit01"))
        Me.Credit02 = IIf(IsDBNull(dr.Item("Credit02")), Nothing, dr.Item("Credit02"))
        Me.Credit03 = IIf(IsDBNull(dr.Item("Credit03")), Nothing, dr.Item("Credit03"))
        Me.Credit04 = IIf(IsDBNull(dr.Item("Credit04")), Nothing, dr.Item("Credit04"))
        Me.Credit05 = IIf(IsDBNull(dr.Item("Credit05")), Nothing, dr.Item("Credit05"))
        Me.Credit06 = IIf(IsDBNull(dr.Item("Credit06")), Nothing, dr.Item("Credit06"))
        Me.Credit07 = IIf(IsDBNull(dr.Item("Credit07")), Nothing, dr.Item("Credit07"))
        Me.Credit08 = IIf(IsDBNull(dr.Item("Credit08")), Nothing, dr.Item("Credit08"))
        Me.Credit09 = IIf(IsDBNull(dr.Item("Credit09")), Nothing, dr.Item("Credit09"))
        Me.Credit10 = IIf(IsDBNull(dr.Item("Credit10")), Nothing, dr.Item("Credit10"))
        Me.Credit11 = IIf(IsDBNull(dr.Item("Credit11")), Nothing, dr.Item("Credit11"))
        Me.Credit12 = IIf(IsDBNull(dr.Item("Credit12")), Nothing, dr.Item("Credit12"))

        Me.Debit201 = IIf(IsDBNull(dr.Item("Debit201")), Nothing, dr.Item("Debit201"))
        Me.Debit202 = IIf(IsDBNull(dr.Item("Debit202")), Nothing, dr.Item("Debit202"))
        Me.Debit203 = IIf(IsDBNull(dr.Item("Debit203")), Nothing, dr.Item("Debit203"))
        Me.Debit204 = IIf(IsDBNull(dr.Item("Debit204")), Nothing, dr.Item("Debit204"))
        Me.Debit205 = IIf(IsDBNull(dr.Item("Debit205")), Nothing, dr.Item("Debit205"))
        Me.Debit206 = IIf(IsDBNull(dr.Item("Debit206")), Nothing, dr.Item("Debit206"))
        Me.Debit207 = IIf(IsDBNull(dr.Item("Debit207")), Nothing, dr.Item("Debit207"))
        Me.Debit208 = IIf(IsDBNull(dr.Item("Debit208")), Nothing, dr.Item("Debit208"))
        Me.Debit209 = IIf(IsDBNull(dr.Item("Debit209")), Nothing, dr.Item("Debit209"))
        Me.Debit210 = IIf(IsDBNull(dr.Item("Debit210")), Nothing, dr.Item("Debit210"))
        Me.Debit211 = IIf(IsDBNull(dr.Item("Debit211")), Nothing, dr.Item("Debit211"))
        Me.Debit212 = IIf(IsDBNull(dr.Item("Debit212")), Nothing, dr.Item("Debit212"))

        Me.Credit201 = IIf(IsDBNull(dr.Item("Credit201")), Nothing, dr.Item("Credit201"))
        Me.Credit202 = IIf(IsDBNull(dr.Item("Credit202")), Nothing, dr.Item("Credit202"))
        Me.Credit203 = IIf(IsDBNull(dr.Item("Credit203")), Nothing, dr.Item("Credit203"))
        Me.Credit204 = IIf(IsDBNull(dr.Item("Credit204")), Nothing, dr.Item("Credit204"))
        Me.Credit205 = IIf(IsDBNull(dr.Item("Credit205")), Nothing, dr.Item("Credit205"))
        Me.Credit206 = IIf(IsDBNull(dr.Item("Credit206")), Nothing, dr.Item("Credit206"))
        Me.Credit207 = IIf(IsDBNull(dr.Item("Credit207")), Nothing, dr.Item("Credit207"))
        Me.Credit208 = IIf(IsDBNull(dr.Item("Credit208")), Nothing, dr.Item("Credit208"))
        Me.Credit209 = IIf(IsDBNull(dr.Item("Credit209")), Nothing, dr.Item("Credit209"))
        Me.Credit210 = IIf(IsDBNull(dr.Item("Credit210")), Nothing, dr.Item("Credit210"))
        Me.Credit211 = IIf(IsDBNull(dr.Item("Credit211")), Nothing, dr.Item("Credit211"))
        Me.Credit212 = IIf(IsDBNull(dr.Item("Credit212")), Nothing, dr.Item("Credit212"))
    End Sub
#End Region

#Region "Properties"
    ''' <summary>
    ''' A plain get/set over m_Detail1ID with no validation or trimming, so an empty string is kept
    ''' and stays distinct from Nothing.
    ''' </summary>
    Public Property Detail1ID() As String
        Get
            Return m_Detail1ID
        End Get
        Set(ByVal Value As String)
            m_Detail1ID = Value
        End Set
    End Property

    ''' <summary>
    ''' Works the same way as Detail1ID, over m_Detail2ID, with no checks on the value assigned.
    ''' </summary>
    Public Property Detail2ID() As String
        Get
            Return m_Detail2ID
        End Get
        Set(ByVal Value As String)
            m_Detail2ID = Value
        End Set
    End Property
#End Region
End Class
