' A pair of inverse character-reordering transforms; OS and US are short aliases for them, and
' calling US on the output of OS returns the original input.
Option Strict On
Option Explicit On
Public Class StringObfuscate


    Public Function OS(ByVal sInput As String) As String
        'obfuscates String
        Return ObfuscateString(sInput)
    End Function

    Public Function US(ByVal sInput As String) As String
        'UnObfuscates String
        Return UnObfuscateString(sInput)
    End Function

    Public Function ObfuscateString(ByVal sInput As String) As String
        Dim sTemp As String = ""
        Dim iInputLength As Integer

        iInputLength = sInput.Length

        ' Takes every other character, backwards from the last one, then the remaining characters
        ' backwards, so "abcde" becomes "ecadb"; an empty string gives an empty result.
        For i As Integer = iInputLength To 1 Step -2
            sTemp = sTemp & Mid(sInput, i, 1)
        Next

        For i As Integer = (iInputLength - 1) To 1 Step -2
            sTemp = sTemp & Mid(sInput, i, 1)
        Next
        Return sTemp
    End Function

    Public Function UnObfuscateString(ByVal sInput As String) As String

        Dim sTemp As String = ""
        Dim sLeft As String = ""
        Dim sRight As String = ""
        Dim iInputLength As Integer
        Dim iMod As Integer
        Dim iDiv As Integer

        iInputLength = sInput.Length
        iMod = iInputLength Mod 2
        iDiv = iInputLength \ 2

        ' Rebuilds the string by pairing position i with position i + iDiv; for "ecadb" (iDiv 2,
        ' iMod 1), i=3 gives "ab", i=2 gives "cd", and i=1 gives only "e", because an odd length
        ' leaves that last character unpaired.
        For i As Integer = (iDiv + iMod) To 1 Step -1
            If iMod = 0 Then
                sTemp = sTemp & Mid(sInput, i + iDiv, 1)
            End If
            sTemp = sTemp & Mid(sInput, i, 1)
            If iMod = 1 And i <> 1 Then
                sTemp = sTemp & Mid(sInput, i + iDiv, 1)
            End If
        Next
        Return sTemp

    End Function
End Class
