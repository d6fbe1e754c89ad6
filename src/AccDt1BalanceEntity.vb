''' <summary>
''' Holds one balance record that extends AccBalanceEntity with one more identifier, Detail1ID. That
''' identifier is kept in its own field, and every other value lives in inherited properties. An
''' instance is filled in one of two ways: positionally through the long constructor, or from a
''' DataRow or DataRowView. In the row-based cases each column key is produced by a g.ar call, and
''' database nulls become Nothing. The two row-based constructors read the same columns with the
''' same keys in the same order, so any column change must be made in both. Nothing here validates,
''' totals or compares the amounts.
''' </summary>
Public Class AccDt1BalanceEntity
    Inherits AccBalanceEntity

    ' Fields
    Private m_detail1ID As String

    ' Methods
    Public Sub New()
    End Sub

    ''' <summary>
    ''' Copies 56 positional arguments into the entity. They are three string identifiers, then
    ''' Year, then four opening values, then four blocks of twelve numbered slots in the order
    ''' Debit, Credit, Debit2, Credit2. Every value after the identifiers is typed Object, so the
    ''' compiler cannot catch two amounts passed in swapped positions. Callers must follow this
    ''' exact order, because a misplaced argument is stored silently under the wrong slot.
    ''' </summary>
    Public Sub New(ByVal _accountID As String, ByVal _detail1ID As String, ByVal _currencyID As String, ByVal _year As Object, ByVal _openDebit As Object, ByVal _openCredit As Object, ByVal _openDebit1 As Object, ByVal _openCredit1 As Object, ByVal _debit01 As Object, ByVal _debit02 As Object, ByVal _debit03 As Object, ByVal _debit04 As Object, ByVal _debit05 As Object, ByVal _debit06 As Object, ByVal _debit07 As Object, ByVal _debit08 As Object, ByVal _debit09 As Object, ByVal _debit10 As Object, ByVal _debit11 As Object, ByVal _debit12 As Object, ByVal _credit01 As Object, ByVal _credit02 As Object, ByVal _credit03 As Object, ByVal _credit04 As Object, ByVal _credit05 As Object, ByVal _credit06 As Object, ByVal _credit07 As Object, ByVal _credit08 As Object, ByVal _credit09 As Object, ByVal _credit10 As Object, ByVal _credit11 As Object, ByVal _credit12 As Object, ByVal _debit201 As Object, ByVal _debit202 As Object, ByVal _debit203 As Object, ByVal _debit204 As Object, ByVal _debit205 As Object, ByVal _debit206 As Object, ByVal _debit207 As Object, ByVal _debit208 As Object, ByVal _debit209 As Object, ByVal _debit210 As Object, ByVal _debit211 As Object, ByVal _debit212 As Object, ByVal _credit201 As Object, ByVal _credit202 As Object, ByVal _credit203 As Object, ByVal _credit204 As Object, ByVal _credit205 As Object, ByVal _credit206 As Object, ByVal _credit207 As Object, ByVal _credit208 As Object, ByVal _credit209 As Object, ByVal _credit210 As Object, ByVal _credit211 As Object, ByVal _credit212 As Object)
        Me.AccountID = _accountID
        ' The detail identifier goes straight to the backing field rather than through Detail1ID.
        ' The setter adds no logic, so the stored result is the same either way.
        Me.m_detail1ID = _detail1ID
        Me.CurrencyID = _currencyID
        Me.Year = _year
        ' Opening values are handed to the inherited properties as given. The two plain opening
        ' values come first, then the pair ending in 1, which must not be confused with them.
        Me.OpenDebit = _openDebit
        Me.OpenCredit = _openCredit
        Me.OpenDebit1 = _openDebit1
        Me.OpenCredit1 = _openCredit1
        ' Start of the first twelve-slot block. The argument _debit01 lands in Debit01, and so on
        ' through Debit12, before the credit block begins.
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
        ' The 2xx series repeats the twelve-slot layout as a separate debit and credit pair. The
        ' argument _debit201 lands in Debit201, and so on up to Credit212, which is the last
        ' assignment.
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
    ''' Builds the entity from a DataRow. Each column key comes from a g.ar call with a numeric
    ''' argument, and that key indexes the row. Every key must resolve to a column of the row's
    ''' table, or the indexer throws and the object is left unfinished. IIf is an ordinary function,
    ''' so both of its branches are evaluated and each column is read twice, whether or not it holds
    ''' DBNull.
    ''' </summary>
    Public Sub New(ByVal dr As DataRow)
        ' The DBNull test has to wrap the value before CStr sees it. CStr on DBNull.Value throws
        ' InvalidCastException, while CStr(Nothing) yields Nothing. So a null account column
        ' becomes Nothing here instead of aborting construction.
        Me.AccountID = CStr(IIf(IsDBNull(dr(g.ar(1581550364))), Nothing, dr(g.ar(1581550364))))
        Me.m_detail1ID = CStr(IIf(IsDBNull(dr(g.ar(1581549660))), Nothing, dr(g.ar(1581549660))))
        Me.CurrencyID = CStr(IIf(IsDBNull(dr(g.ar(1581550348))), Nothing, dr(g.ar(1581550348))))
        ' Non-string values skip CStr and reach the property as the boxed column value, or as
        ' Nothing for DBNull. Any further conversion therefore depends on the inherited property's
        ' type, not on this constructor.
        Me.Year = IIf(IsDBNull(dr(g.ar(1581550397))), Nothing, dr(g.ar(1581550397)))
        Me.OpenDebit = IIf(IsDBNull(dr(g.ar(1581550376))), Nothing, dr(g.ar(1581550376)))
        Me.OpenCredit = IIf(IsDBNull(dr(g.ar(1581550424))), Nothing, dr(g.ar(1581550424)))
        Me.OpenDebit1 = IIf(IsDBNull(dr(g.ar(1581550409))), Nothing, dr(g.ar(1581550409)))
        Me.OpenCredit1 = IIf(IsDBNull(dr(g.ar(1581550458))), Nothing, dr(g.ar(1581550458)))
        ' The g.ar arguments do not rise with the slot numbers. The key for a new or changed slot
        ' therefore cannot be inferred from its neighbours. Take it from the matching line of the
        ' DataRowView constructor so the two paths stay identical.
        Me.Debit01 = IIf(IsDBNull(dr(g.ar(1581550444))), Nothing, dr(g.ar(1581550444)))
        Me.Debit02 = IIf(IsDBNull(dr(g.ar(1581550490))), Nothing, dr(g.ar(1581550490)))
        Me.Debit03 = IIf(IsDBNull(dr(g.ar(1581550472))), Nothing, dr(g.ar(1581550472)))
        Me.Debit04 = IIf(IsDBNull(dr(g.ar(1581550470))), Nothing, dr(g.ar(1581550470)))
        Me.Debit05 = IIf(IsDBNull(dr(g.ar(1581550516))), Nothing, dr(g.ar(1581550516)))
        Me.Debit06 = IIf(IsDBNull(dr(g.ar(1581550498))), Nothing, dr(g.ar(1581550498)))
        Me.Debit07 = IIf(IsDBNull(dr(g.ar(1581550544))), Nothing, dr(g.ar(1581550544)))
        Me.Debit08 = IIf(IsDBNull(dr(g.ar(1581550542))), Nothing, dr(g.ar(1581550542)))
        Me.Debit09 = IIf(IsDBNull(dr(g.ar(1581550588))), Nothing, dr(g.ar(1581550588)))
        Me.Debit10 = IIf(IsDBNull(dr(g.ar(1581550570))), Nothing, dr(g.ar(1581550570)))
        Me.Debit11 = IIf(IsDBNull(dr(g.ar(1581550104))), Nothing, dr(g.ar(1581550104)))
        Me.Debit12 = IIf(IsDBNull(dr(g.ar(1581550102))), Nothing, dr(g.ar(1581550102)))
        Me.Credit01 = IIf(IsDBNull(dr(g.ar(1581550084))), Nothing, dr(g.ar(1581550084)))
        Me.Credit02 = IIf(IsDBNull(dr(g.ar(1581550131))), Nothing, dr(g.ar(1581550131)))
        Me.Credit03 = IIf(IsDBNull(dr(g.ar(1581550114))), Nothing, dr(g.ar(1581550114)))
        Me.Credit04 = IIf(IsDBNull(dr(g.ar(1581550161))), Nothing, dr(g.ar(1581550161)))
        Me.Credit05 = IIf(IsDBNull(dr(g.ar(1581550144))), Nothing, dr(g.ar(1581550144)))
        Me.Credit06 = IIf(IsDBNull(dr(g.ar(1581550207))), Nothing, dr(g.ar(1581550207)))
        Me.Credit07 = IIf(IsDBNull(dr(g.ar(1581550190))), Nothing, dr(g.ar(1581550190)))
        Me.Credit08 = IIf(IsDBNull(dr(g.ar(1581550237))), Nothing, dr(g.ar(1581550237)))
        Me.Credit09 = IIf(IsDBNull(dr(g.ar(1581550220))), Nothing, dr(g.ar(1581550220)))
        Me.Credit10 = IIf(IsDBNull(dr(g.ar(1581550267))), Nothing, dr(g.ar(1581550267)))
        Me.Credit11 = IIf(IsDBNull(dr(g.ar(1581550250))), Nothing, dr(g.ar(1581550250)))
        Me.Credit12 = IIf(IsDBNull(dr(g.ar(1581550297))), Nothing, dr(g.ar(1581550297)))
        ' Debit2 block. Its keys are separate from those of the Debit block, so a row that fills
        ' only the first series leaves these values as whatever the row holds, which may be DBNull
        ' and thus become Nothing.
        Me.Debit201 = IIf(IsDBNull(dr(g.ar(1581550280))), Nothing, dr(g.ar(1581550280)))
        Me.Debit202 = IIf(IsDBNull(dr(g.ar(1581550279))), Nothing, dr(g.ar(1581550279)))
        Me.Debit203 = IIf(IsDBNull(dr(g.ar(1581550326))), Nothing, dr(g.ar(1581550326)))
        Me.Debit204 = IIf(IsDBNull(dr(g.ar(1581550309))), Nothing, dr(g.ar(1581550309)))
        Me.Debit205 = IIf(IsDBNull(dr(g.ar(1581549844))), Nothing, dr(g.ar(1581549844)))
        Me.Debit206 = IIf(IsDBNull(dr(g.ar(1581549827))), Nothing, dr(g.ar(1581549827)))
        Me.Debit207 = IIf(IsDBNull(dr(g.ar(1581549874))), Nothing, dr(g.ar(1581549874)))
        Me.Debit208 = IIf(IsDBNull(dr(g.ar(1581549857))), Nothing, dr(g.ar(1581549857)))
        Me.Debit209 = IIf(IsDBNull(dr(g.ar(1581549904))), Nothing, dr(g.ar(1581549904)))
        Me.Debit210 = IIf(IsDBNull(dr(g.ar(1581549903))), Nothing, dr(g.ar(1581549903)))
        Me.Debit211 = IIf(IsDBNull(dr(g.ar(1581549950))), Nothing, dr(g.ar(1581549950)))
        Me.Debit212 = IIf(IsDBNull(dr(g.ar(1581549933))), Nothing, dr(g.ar(1581549933)))
        ' Credit2 block, the last of the four. Together with the identifiers, Year and the opening
        ' values, the constructor reads 56 columns per row, matching the parameter count of the
        ' positional constructor.
        Me.Credit201 = IIf(IsDBNull(dr(g.ar(1581549980))), Nothing, dr(g.ar(1581549980)))
        Me.Credit202 = IIf(IsDBNull(dr(g.ar(1581549964))), Nothing, dr(g.ar(1581549964)))
        Me.Credit203 = IIf(IsDBNull(dr(g.ar(1581550012))), Nothing, dr(g.ar(1581550012)))
        Me.Credit204 = IIf(IsDBNull(dr(g.ar(1581549996))), Nothing, dr(g.ar(1581549996)))
        Me.Credit205 = IIf(IsDBNull(dr(g.ar(1581550044))), Nothing, dr(g.ar(1581550044)))
        Me.Credit206 = IIf(IsDBNull(dr(g.ar(1581550028))), Nothing, dr(g.ar(1581550028)))
        Me.Credit207 = IIf(IsDBNull(dr(g.ar(1581550076))), Nothing, dr(g.ar(1581550076)))
        Me.Credit208 = IIf(IsDBNull(dr(g.ar(1581550060))), Nothing, dr(g.ar(1581550060)))
        Me.Credit209 = IIf(IsDBNull(dr(g.ar(1581549596))), Nothing, dr(g.ar(1581549596)))
        Me.Credit210 = IIf(IsDBNull(dr(g.ar(1581549580))), Nothing, dr(g.ar(1581549580)))
        Me.Credit211 = IIf(IsDBNull(dr(g.ar(1581549628))), Nothing, dr(g.ar(1581549628)))
        Me.Credit212 = IIf(IsDBNull(dr(g.ar(1581549612))), Nothing, dr(g.ar(1581549612)))
    End Sub

    ''' <summary>
    ''' Same mapping for a DataRowView, whose indexer reads the values the view exposes for its row.
    ''' The keys and their order must match the DataRow constructor line for line, so that both
    ''' paths produce equal entities from the same data.
    ''' </summary>
    Public Sub New(ByVal dr As DataRowView)
        ' As in the DataRow path, the IIf and DBNull guard protects CStr from DBNull.Value. Both
        ' branches are still evaluated, so the view's indexer is called twice for each column.
        Me.AccountID = CStr(IIf(IsDBNull(dr(g.ar(1581550364))), Nothing, dr(g.ar(1581550364))))
        Me.m_detail1ID = CStr(IIf(IsDBNull(dr(g.ar(1581549660))), Nothing, dr(g.ar(1581549660))))
        Me.CurrencyID = CStr(IIf(IsDBNull(dr(g.ar(1581550348))), Nothing, dr(g.ar(1581550348))))
        Me.Year = IIf(IsDBNull(dr(g.ar(1581550397))), Nothing, dr(g.ar(1581550397)))
        Me.OpenDebit = IIf(IsDBNull(dr(g.ar(1581550376))), Nothing, dr(g.ar(1581550376)))
        Me.OpenCredit = IIf(IsDBNull(dr(g.ar(1581550424))), Nothing, dr(g.ar(1581550424)))
        Me.OpenDebit1 = IIf(IsDBNull(dr(g.ar(1581550409))), Nothing, dr(g.ar(1581550409)))
        Me.OpenCredit1 = IIf(IsDBNull(dr(g.ar(1581550458))), Nothing, dr(g.ar(1581550458)))
        Me.Debit01 = IIf(IsDBNull(dr(g.ar(1581550444))), Nothing, dr(g.ar(1581550444)))
        Me.Debit02 = IIf(IsDBNull(dr(g.ar(1581550490))), Nothing, dr(g.ar(1581550490)))
        Me.Debit03 = IIf(IsDBNull(dr(g.ar(1581550472))), Nothing, dr(g.ar(1581550472)))
        Me.Debit04 = IIf(IsDBNull(dr(g.ar(1581550470))), Nothing, dr(g.ar(1581550470)))
        Me.Debit05 = IIf(IsDBNull(dr(g.ar(1581550516))), Nothing, dr(g.ar(1581550516)))
        Me.Debit06 = IIf(IsDBNull(dr(g.ar(1581550498))), Nothing, dr(g.ar(1581550498)))
        Me.Debit07 = IIf(IsDBNull(dr(g.ar(1581550544))), Nothing, dr(g.ar(1581550544)))
        Me.Debit08 = IIf(IsDBNull(dr(g.ar(1581550542))), Nothing, dr(g.ar(1581550542)))
        Me.Debit09 = IIf(IsDBNull(dr(g.ar(1581550588))), Nothing, dr(g.ar(1581550588)))
        Me.Debit10 = IIf(IsDBNull(dr(g.ar(1581550570))), Nothing, dr(g.ar(1581550570)))
        Me.Debit11 = IIf(IsDBNull(dr(g.ar(1581550104))), Nothing, dr(g.ar(1581550104)))
        ' Debit12 closes the first debit block. Its key argument sits next to the one for Debit11,
        ' but the overall key order is not sequential, so keep copying keys from the DataRow
        ' constructor.
        Me.Debit12 = IIf(IsDBNull(dr(g.ar(1581550102))), Nothing, dr(g.ar(1581550102)))
        Me.Credit01 = IIf(IsDBNull(dr(g.ar(1581550084))), Nothing, dr(g.ar(1581550084)))
        Me.Credit02 = IIf(IsDBNull(dr(g.ar(1581550131))), Nothing, dr(g.ar(1581550131)))
        Me.Credit03 = IIf(IsDBNull(dr(g.ar(1581550114))), Nothing, dr(g.ar(1581550114)))
        Me.Credit04 = IIf(IsDBNull(dr(g.ar(1581550161))), Nothing, dr(g.ar(1581550161)))
        Me.Credit05 = IIf(IsDBNull(dr(g.ar(1581550144))), Nothing, dr(g.ar(1581550144)))
        Me.Credit06 = IIf(IsDBNull(dr(g.ar(1581550207))), Nothing, dr(g.ar(1581550207)))
        Me.Credit07 = IIf(IsDBNull(dr(g.ar(1581550190))), Nothing, dr(g.ar(1581550190)))
        Me.Credit08 = IIf(IsDBNull(dr(g.ar(1581550237))), Nothing, dr(g.ar(1581550237)))
        Me.Credit09 = IIf(IsDBNull(dr(g.ar(1581550220))), Nothing, dr(g.ar(1581550220)))
        Me.Credit10 = IIf(IsDBNull(dr(g.ar(1581550267))), Nothing, dr(g.ar(1581550267)))
        Me.Credit11 = IIf(IsDBNull(dr(g.ar(1581550250))), Nothing, dr(g.ar(1581550250)))
        Me.Credit12 = IIf(IsDBNull(dr(g.ar(1581550297))), Nothing, dr(g.ar(1581550297)))
        Me.Debit201 = IIf(IsDBNull(dr(g.ar(1581550280))), Nothing, dr(g.ar(1581550280)))
        Me.Debit202 = IIf(IsDBNull(dr(g.ar(1581550279))), Nothing, dr(g.ar(1581550279)))
        Me.Debit203 = IIf(IsDBNull(dr(g.ar(1581550326))), Nothing, dr(g.ar(1581550326)))
        Me.Debit204 = IIf(IsDBNull(dr(g.ar(1581550309))), Nothing, dr(g.ar(1581550309)))
        Me.Debit205 = IIf(IsDBNull(dr(g.ar(1581549844))), Nothing, dr(g.ar(1581549844)))
        Me.Debit206 = IIf(IsDBNull(dr(g.ar(1581549827))), Nothing, dr(g.ar(1581549827)))
        Me.Debit207 = IIf(IsDBNull(dr(g.ar(1581549874))), Nothing, dr(g.ar(1581549874)))
        Me.Debit208 = IIf(IsDBNull(dr(g.ar(1581549857))), Nothing, dr(g.ar(1581549857)))
        Me.Debit209 = IIf(IsDBNull(dr(g.ar(1581549904))), Nothing, dr(g.ar(1581549904)))
        Me.Debit210 = IIf(IsDBNull(dr(g.ar(1581549903))), Nothing, dr(g.ar(1581549903)))
        Me.Debit211 = IIf(IsDBNull(dr(g.ar(1581549950))), Nothing, dr(g.ar(1581549950)))
        Me.Debit212 = IIf(IsDBNull(dr(g.ar(1581549933))), Nothing, dr(g.ar(1581549933)))
        Me.Credit201 = IIf(IsDBNull(dr(g.ar(1581549980))), Nothing, dr(g.ar(1581549980)))
        Me.Credit202 = IIf(IsDBNull(dr(g.ar(1581549964))), Nothing, dr(g.ar(1581549964)))
        Me.Credit203 = IIf(IsDBNull(dr(g.ar(1581550012))), Nothing, dr(g.ar(1581550012)))
        Me.Credit204 = IIf(IsDBNull(dr(g.ar(1581549996))), Nothing, dr(g.ar(1581549996)))
        Me.Credit205 = IIf(IsDBNull(dr(g.ar(1581550044))), Nothing, dr(g.ar(1581550044)))
        Me.Credit206 = IIf(IsDBNull(dr(g.ar(1581550028))), Nothing, dr(g.ar(1581550028)))
        Me.Credit207 = IIf(IsDBNull(dr(g.ar(1581550076))), Nothing, dr(g.ar(1581550076)))
        Me.Credit208 = IIf(IsDBNull(dr(g.ar(1581550060))), Nothing, dr(g.ar(1581550060)))
        ' The final four Credit2 slots use the lowest key arguments of the block. This is one more
        ' case where numbering gives no guide, so edit these alongside the matching DataRow lines.
        Me.Credit209 = IIf(IsDBNull(dr(g.ar(1581549596))), Nothing, dr(g.ar(1581549596)))
        Me.Credit210 = IIf(IsDBNull(dr(g.ar(1581549580))), Nothing, dr(g.ar(1581549580)))
        Me.Credit211 = IIf(IsDBNull(dr(g.ar(1581549628))), Nothing, dr(g.ar(1581549628)))
        Me.Credit212 = IIf(IsDBNull(dr(g.ar(1581549612))), Nothing, dr(g.ar(1581549612)))
    End Sub


    ' Properties
    Public Property Detail1ID() As String
        Get
            ' Returns whatever the constructor or setter last stored. After the parameterless
            ' constructor it is Nothing until assigned. The row-based constructors also leave it
            ' Nothing when the detail column is DBNull.
            Return Me.m_detail1ID
        End Get
        Set(ByVal value As String)
            ' Stores the value without checks, so Nothing or an empty string is kept as is. The
            ' constructors write the field directly, so logic added to this setter would not run
            ' for instances built from arguments or rows.
            Me.m_detail1ID = value
        End Set
    End Property
End Class
