''' <summary>
''' Holds the state that the forms share: the application folder, the student name, one pass flag
''' per test, error counts, the entered texts and a random generator. Two helpers rewrite a name as
''' capitalised words, separated by spaces for display or by underscores for file names.
''' </summary>
Module Module1

    Public App_Path As String = AppDomain.CurrentDomain.SetupInformation.ApplicationBase

    Public Nome_Alunno As String = "Anonimo"

    Public Prova As Boolean

    Public MyRand As New Random

    Public Approved(3) As Boolean
    Public anni As Integer

    Public Nuovo_Gioco As Boolean

    Public errato, errate As Integer
    Public ParolaCifrata, MyFrase As String

    Public Function Norm_Name(ByVal nome As String) As String
        Dim i As Integer
        Dim str() As String = nome.Split()
        Dim MyStr As String
        For i = 0 To str.Length - 1
            If str(i).TrimStart().Length > 0 Then
                ' Split breaks on whitespace, and empty pieces from repeated spaces are skipped,
                ' so "  aNNA  bianchi" becomes "Anna Bianchi ".
                MyStr = MyStr & str(i).TrimStart().Substring(0, 1).ToUpper & str(i).TrimStart().Substring(1).ToLower & " "
            End If
        Next

        Return MyStr
    End Function

    Public Function Norm_Name_File(ByVal nome As String) As String

        Dim i As Integer
        Dim str() As String = nome.Split()
        Dim MyStr As String
        For i = 0 To str.Length - 1
            If str(i).TrimStart().Length > 0 Then
                MyStr = MyStr & str(i).TrimStart().Substring(0, 1).ToUpper & str(i).TrimStart().Substring(1).ToLower & "_"
            End If
        Next

        Return MyStr
    End Function
End Module
