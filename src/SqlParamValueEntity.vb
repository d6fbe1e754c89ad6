''' <summary>
''' Pairs a parameter name with an untyped value, both Nothing until set through the two-argument
''' constructor or the properties. The plain Get and Set accessors store what they are given, with
''' no checking or conversion.
''' </summary>
Public Class SqlParamValueEntity

#Region "-Constructors-"
    Public Sub New()
    End Sub

    Public Sub New(ByVal param As String, ByVal value As Object)
        Me.Param = param
        Me.Value = value
    End Sub
#End Region

#Region "-Properties-"
    Private _param As String = Nothing
    Public Property Param() As String
        Get
            Return Me._param
        End Get
        Set(ByVal Value As String)
            Me._param = Value
        End Set
    End Property

    Private _value As Object = Nothing
    Public Property Value() As Object
        Get
            Return Me._value
        End Get
        Set(ByVal Value As Object)
            Me._value = Value
        End Set
    End Property
#End Region

End Class
