''' <summary>
''' Passes one of two fixed web addresses, one for quizzes and one for books, to AdresiAç and
''' ignores any error raised.
''' </summary>
Public Class ClassReklam
    Public Sub TestEklemeSayfasınıAç()
        On Error Resume Next
        AdresiAç("http://quizbuilder.example/node/add/quiz")
    End Sub

    Public Sub KitapEklemeSayfasınıAç()
        On Error Resume Next
        AdresiAç("http://quizbuilder.example/node/add/book")
    End Sub
End Class
