''' <summary>
''' Holds shared application state and two helpers that rebuild a whitespace-separated name word by
''' word, capitalising each first letter and lowercasing the rest.
''' </summary>
Module Module1
    Public anni As Integer
    Public App_Path As String = AppDomain.CurrentDomain.SetupInformation.ApplicationBase
    Public User_Path As String = System.Environment.GetEnvironmentVariable("USERPROFILE")
    Public Prova As Boolean
    Public Nome_Alunno As String = "Anonimo"
    Public Nuovo_Gioco As Boolean
    Function Norm_Name(ByVal nome As String) As String
        Dim i As Integer
        Dim st As String
        ' Parameterless Split breaks on whitespace, so repeated spaces give empty pieces that the
        ' length check skips.
        Dim dati() As String = nome.Split
        For i = 0 To dati.Length - 1
            If dati(i).TrimStart.Length > 0 Then
                st &= dati(i).TrimStart.Substring(0, 1).ToUpper & dati(i).TrimStart.Substring(1).ToLower & " "
            End If
        Next
        ' Returns Nothing if no word is found; otherwise keeps a trailing space, e.g. "mario
        ' ROSSI" gives "Mario Rossi ".
        Return st
    End Function
    Function Norm_Name_File(ByVal nome As String) As String
        Dim i As Integer
        Dim st As String
        Dim dati() As String = nome.Split
        For i = 0 To dati.Length - 1
            If dati(i).TrimStart.Length > 0 Then
                st &= dati(i).TrimStart.Substring(0, 1).ToUpper & dati(i).TrimStart.Substring(1).ToLower & "_"
            End If
        Next
        ' Each word gets a trailing underscore, so "mario rossi" gives "Mario_Rossi_".
        Return st
    End Function
End Module
