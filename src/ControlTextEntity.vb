''' <summary>
''' Holds five strings: a name, two text values and two file values, stored as a plain holder with
''' no behavior beyond storage. An instance is built empty, from five explicit values, or from a
''' DataRow that must contain the columns name, vnText, enText, file1 and file2. ReSet clears an
''' existing instance so it can be reused.
''' </summary>
Public Class ControlTextEntity
    Private m_name As String
    Private m_vnText As String
    Private m_enText As String
    Private m_file1 As String
    Private m_file2 As String
    Public Sub New()
        ' Fields start as empty strings here, but ReSet and null columns leave Nothing; VB's =
        ' operator treats Nothing and "" as equal, while calling .Length or other members on
        ' Nothing throws.
        m_name = String.Empty
        m_vnText = String.Empty
        m_enText = String.Empty
        m_file1 = String.Empty
        m_file2 = String.Empty
    End Sub
    Public Sub New(ByVal sName As String, ByVal sVnText As String, ByVal sEnText As String, ByVal sFile1 As String, ByVal sFile2 As String)
        m_name = sName
        m_vnText = sVnText
        m_enText = sEnText
        m_file1 = sFile1
        m_file2 = sFile2
    End Sub
    Public Sub New(ByVal dr As DataRow)
        ' IIf evaluates both branches and returns Object, so a DBNull cell becomes Nothing instead
        ' of failing the String conversion; a missing column makes dr.Item throw.
        m_name = IIf(IsDBNull(dr.Item("name")), Nothing, dr.Item("name"))
        m_vnText = IIf(IsDBNull(dr.Item("vnText")), Nothing, dr.Item("vnText"))
        m_enText = IIf(IsDBNull(dr.Item("enText")), Nothing, dr.Item("enText"))
        m_file1 = IIf(IsDBNull(dr.Item("file1")), Nothing, dr.Item("file1"))
        m_file2 = IIf(IsDBNull(dr.Item("file2")), Nothing, dr.Item("file2"))
    End Sub
    ''' <summary>
    ''' Sets every field to Nothing rather than String.Empty, so a reset instance differs from one
    ''' made by the default constructor.
    ''' </summary>
    Public Sub ReSet()
        m_name = Nothing
        m_vnText = Nothing
        m_enText = Nothing
        m_file1 = Nothing
        m_file2 = Nothing
    End Sub
    Public Property Name() As String
        Get
            Return m_name
        End Get
        Set(ByVal value As String)
            m_name = value
        End Set
    End Property
    Public Property VnText() As String
        Get
            Return m_vnText
        End Get
        Set(ByVal value As String)
            m_vnText = value
        End Set
    End Property
    Public Property EnText() As String
        Get
            Return m_enText
        End Get
        Set(ByVal value As String)
            m_enText = value
        End Set
    End Property
    Public Property File1() As String
        Get
            Return m_file1
        End Get
        Set(ByVal value As String)
            m_file1 = value
        End Set
    End Property
    Public Property File2() As String
        Get
            Return m_file2
        End Get
        Set(ByVal value As String)
            m_file2 = value
        End Set
    End Property
End Class
