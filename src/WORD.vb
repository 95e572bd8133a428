''' <summary>One dictionary entry: the word in the first language and in the second.</summary>
Public Class WORD
    Public V1 As String
    Public V2 As String
End Class
