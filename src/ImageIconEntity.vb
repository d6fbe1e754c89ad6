' Stores a string key alongside two Icon references. The constructors and setters assign those
' references directly, so the class neither loads, copies nor disposes the icons it holds.
Imports System.Drawing
Public Class ImageIconEntity
    ''' <summary>
    ''' With these defaults, the parameterless constructor yields an empty key, and Icon1 and Icon2
    ''' return Nothing until they are set.
    ''' </summary>
    Private _ID As String = String.Empty
    Private _icon1 As Icon = Nothing
    Private _icon2 As Icon = Nothing
    Public Sub New()
    End Sub
    Public Sub New(ByVal ID As String, ByVal icon1 As Icon, ByVal icon2 As Icon)
        Me._ID = ID
        Me._icon1 = icon1
        Me._icon2 = icon2
    End Sub
    Public Property ID() As String
        Get
            Return _ID
        End Get
        Set(ByVal value As String)
            _ID = value
        End Set
    End Property
    Public Property Icon1() As Icon
        Get
            Return _icon1
        End Get
        Set(ByVal value As Icon)
            _icon1 = value
        End Set
    End Property
    Public Property Icon2() As Icon
        Get
            Return _icon2
        End Get
        Set(ByVal value As Icon)
            _icon2 = value
        End Set
    End Property
End Class
