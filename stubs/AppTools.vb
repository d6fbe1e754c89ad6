''' <summary>
''' Stand-in for the string table g of the VELRIVIA.AppTools library, which is not part of this
''' project. It decodes nothing: ar gives back the key's own decimal digits, so a class that reads
''' g.ar(1581549708) reads the column named "1581549708". The named constants hold the columns of
''' the fields they fill.
''' </summary>
Namespace Global.VELRIVIA.AppTools
    Public Class g
        Public Const ID As String = "ID"
        Public Const Name As String = "Name"
        Public Const NT As String = "Note"
        Public Const FAID As String = "FAID"
        Public Const YE As String = "Year"
        Public Const Dep01 As String = "Dep01"
        Public Const Dep02 As String = "Dep02"
        Public Const Dep03 As String = "Dep03"
        Public Const Dep04 As String = "Dep04"
        Public Const Dep05 As String = "Dep05"
        Public Const Dep06 As String = "Dep06"
        Public Const Dep07 As String = "Dep07"
        Public Const Dep08 As String = "Dep08"
        Public Const Dep09 As String = "Dep09"
        Public Const Dep10 As String = "Dep10"
        Public Const Dep11 As String = "Dep11"
        Public Const Dep12 As String = "Dep12"

        Public Shared Function ar(ByVal id As Integer) As String
            Return id.ToString()
        End Function
    End Class
End Namespace
