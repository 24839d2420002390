' Decides whether the program runs registered, on trial, or neither, and lets the user enter a
' name and key. On load it reads the stored version through frmRegistry and refreshes the stored
' date when the build is newer. It then reads the stored authorization and tests it, and computes
' the trial state only when that test fails. Results pass through shared globals such as
' gbAuthorized, gbTrial and gsDaysRemaining. Date keys hold a tick offset from a fixed reference
' with three digits copied in, and EncodeDateKey and DecodeDateKey must stay exact inverses.
Partial Public Class frmAuthorize

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

    End Sub

    Private sUserIDtrim As String
    Private sKeytrim As String
    Private sKeycalc As String
    Private dtmDate As Date
    Public frmRegistry As New frmRegistry
    Dim lngTodaysDateTicks As Long
    ''' <summary>
    ''' Subtracted in EncodeDateKey and added back in DecodeDateKey, so a stored key holds an offset
    ''' rather than absolute ticks.
    ''' </summary>
    Dim lngReferenceDateTicks As Long = 31241376000000000L
    Dim lngTodaysDateKeyTicks As Long
    ''' <summary>
    ''' 45 days at 864,000,000,000 ticks per day.
    ''' </summary>
    Dim lng45DaysTicks As Long = 38880000000000
    Dim sTodaysDateKey As String
    Dim lngFirstLoadDateTicks As Long
    Dim lngDaysTrialTicks As Long
    Dim SObs As New StringObfuscate

    Private Sub frmAuthorize_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        lblAuthorizedescribe.Text = "Product: " & "SolteVia" & ControlChars.CrLf & "Version: " & gsVersion & ControlChars.CrLf & ControlChars.CrLf & gsWebsite & ControlChars.CrLf & "Email: " & gsEmail

        txtUserID.Focus()
        VerifyRegistration()
    End Sub
    ''' <summary>
    ''' Each check reads globals that the registry call just before it fills, so the read/check
    ''' pairs must keep this order.
    ''' </summary>
    Public Sub VerifyRegistration()

        frmRegistry.ReadVersion()
        CheckVersion()
        frmRegistry.ReadAuthorization()
        CheckRegistration()
        If gbAuthorized = False Then
            Checktrial()
        End If

    End Sub

    Public Sub CheckVersion()
        Dim sInstalledTwoDigitVersion As String
        Dim sCurrentTwoDigitVersion As String
        Dim lngDifferR As Integer
        Try
            ' The version is cut to its first two digits once dots are removed, so "1.2.3" becomes
            ' "12". An empty installed version becomes "0", which makes a missing record count as
            ' older.
            sInstalledTwoDigitVersion = Mid(gsInstalledVersion.Replace(".", ""), 1, 2)
            If sInstalledTwoDigitVersion = "" Then
                sInstalledTwoDigitVersion = "0"
            End If
            sCurrentTwoDigitVersion = Mid(gsVersion.Replace(".", ""), 1, 2)
            lngDifferR = CType(sCurrentTwoDigitVersion, Integer) - CType(sInstalledTwoDigitVersion, Integer)
            ' A newer build writes a fresh date key, which restarts the trial from today. Any
            ' conversion error is swallowed and nothing is written.
            If lngDifferR > 0 Then
                gsTodaysDateKey = EncodeDateKey(Date.Today.Ticks)
                frmRegistry.WriteVersionAndDate()
            End If
        Catch ex As Exception
        End Try

    End Sub

    Private Sub Checktrial()

        Try
            frmRegistry.CheckLoadDate()
            lngFirstLoadDateTicks = DecodeDateKey(gsFirstLoadDateKey)
            lngTodaysDateTicks = Date.Today.Ticks
            ' Abs makes a first-load date in the future count the same as one the same distance in
            ' the past.
            lngDaysTrialTicks = Math.Abs(lngTodaysDateTicks - lngFirstLoadDateTicks)
            DaysRemaining()
            ' Exactly 45 days still counts as trial. Any exception, such as a malformed key, ends
            ' the trial.
            If lngDaysTrialTicks > lng45DaysTicks Then
                gbTrial = False

            ElseIf lngDaysTrialTicks <= lng45DaysTicks Then
                gbTrial = True
            End If

        Catch ex As Exception
            gbTrial = False
        End Try

    End Sub

    Private Sub DaysRemaining()
        Dim lngDaysRemaining As Long
        ' Elapsed days are whole days, floored. At 10.5 days this gives 45 - 10 = 35. Past 45 days
        ' the result is shown as "0".
        lngDaysRemaining = 45 - CLng(Math.Floor(lngDaysTrialTicks / 864000000000))
        If lngDaysRemaining >= 0 Then
            gsDaysRemaining = 45 - Math.Floor(lngDaysTrialTicks / 864000000000)
        Else
            gsDaysRemaining = "0"
        End If
    End Sub


    Private Function EncodeDateKey(ByVal x As Long) As String
        'given: today's date as ticks in long. 
        'return: date key as string
        Dim sEncodeDK As String
        Dim sDigits(2) As String

        Dim i As Long
        ' The offset needs at least eight digits. For "123456789", the digits at positions 8, 5
        ' and 3 are inserted right to left, so earlier indices stay valid. This gives
        ' "1234568789", then "12345568789", then "123345568789".
        i = x - lngReferenceDateTicks
        sEncodeDK = i
        sDigits(2) = Mid(sEncodeDK, 8, 1) 'least significant
        sDigits(1) = Mid(sEncodeDK, 5, 1)
        sDigits(0) = Mid(sEncodeDK, 3, 1) 'most significant
        sEncodeDK = sEncodeDK.Insert(6, sDigits(2)) 'add value into dk string
        sEncodeDK = sEncodeDK.Insert(4, sDigits(1))
        sEncodeDK = sEncodeDK.Insert(2, sDigits(0))
        Return sEncodeDK

    End Function

    Private Function DecodeDateKey(ByVal x As String) As Long
        ' Removals also run from the highest index down, undoing the inserts. "123345568789"
        ' becomes "12334556789", then "1233456789", then "123456789".
        x = x.Remove(8, 1) 'removes value from position previously used
        x = x.Remove(5, 1)
        x = x.Remove(2, 1)

        Dim lngDate As Long
        ' A non-numeric key throws here, and Checktrial catches that and ends the trial.
        lngDate = CType(x, Long) 'convert string to long number
        lngDate = lngDate + lngReferenceDateTicks

        Return lngDate

    End Function

#Region " Registration "
    ''' <summary>
    ''' On success the key is saved and input is locked. Cancel becomes Continue, because closing is
    ''' then the only action left.
    ''' </summary>
    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        gsUserID = txtUserID.Text
        gsKey = txtPassword.Text
        CheckRegistration()
        If gbAuthorized = True Then
            MessageBox.Show("Registration is Approved. Record Name and Key for future reference. Thank-you.", "Registration", System.Windows.Forms.MessageBoxButtons.OK, System.Windows.Forms.MessageBoxIcon.None, System.Windows.Forms.MessageBoxDefaultButton.Button1)
            frmRegistry.SaveAuthorization()
            InputPanel1.Enabled = False
            btnOK.Enabled = False
            btnCancel.Text = "Continue"
        End If
        If gbAuthorized = False Then
            MessageBox.Show("Registration is Invalid, Check Spelling", "Registration", System.Windows.Forms.MessageBoxButtons.OK, System.Windows.Forms.MessageBoxIcon.None, System.Windows.Forms.MessageBoxDefaultButton.Button1)
        End If
    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        InputPanel1.Enabled = False
        Close()
    End Sub

    Private Sub txtUserID_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtUserID.GotFocus
        InputPanel1.Enabled = True
    End Sub

    Private Sub txtPassword_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtPassword.GotFocus
        InputPanel1.Enabled = True
    End Sub

    Private Sub CheckRegistration()
        Const sMaxUNChar As Integer = 26
        Const sMaxKeyChar As Integer = 50
        Try
            Dim UNChar(sMaxUNChar) As Integer
            Dim UNCode(sMaxUNChar) As Integer
            Dim KeyChar(sMaxKeyChar) As Integer
            Dim KeyCode(sMaxKeyChar) As Integer
            Dim p As Integer, sUserName As String
            Dim nUserIDLength As Integer
            Dim sCalcKey As String
            Dim nSpace As Integer

            'CODING POSITIONS PROGRAMMED HERE**************************************************
            sUserName = SObs.UnObfuscateString("LFUUKMIQUGKAIPJSDZAPAYJGHA")
            '************************************************************************************
            nSpace = 0

            sUserIDtrim = UCase(Trim(gsUserID))
            sKeytrim = UCase(Trim(gsKey))
            ' Both inputs are cut to 26 characters before spaces are removed. Only the first 10
            ' characters of the key are compared later.
            sUserIDtrim = Mid(sUserIDtrim, 1, 26)
            sKeytrim = Mid(sKeytrim, 1, 26)
            If sUserIDtrim = "" Then
                gbAuthorized = False
                Exit Sub
            End If
            sUserIDtrim = Replace(sUserIDtrim, " ", Nothing)
            sKeytrim = Replace(sKeytrim, " ", Nothing)
            nUserIDLength = Len(sUserIDtrim)

            ' Builds a table of character codes, indexed 1 to 26, from the reference string
            ' returned by SObs.
            For p = 1 To sMaxUNChar
                UNChar(p) = Asc(Mid(sUserName, p, 1))
            Next

            For p = 1 To nUserIDLength
                UNCode(p) = Asc(Mid(sUserIDtrim, p, 1))
            Next

            ' Each character of the ID is moved into the range 65 to 90 and turned into an index
            ' from 1 to 26 into that table. For example, "B" at position 1 goes 66, 51, then steps
            ' by 6 to 81, which gives index 17. A code that ends outside the range leaves its
            ' KeyCode at zero.
            For p = 1 To nUserIDLength
                'translate UNCode
                If UNCode(p) > 65 Then 'Not A'
                    If UNCode(p) < 77 Then 'Not M'
                        UNCode(p) = UNCode(p) - 15
                    End If
                End If
                If UNCode(p) < 65 Then 'not <A
                    Do
                        UNCode(p) = UNCode(p) + p + 5
                    Loop While UNCode(p) <= 77
                    If UNCode(p) > 90 Then 'not >Z
                        Do
                            UNCode(p) = UNCode(p) - 3
                        Loop While UNCode(p) >= 90
                    End If
                End If
                If UNCode(p) > 64 Then 'Not A]
                    If UNCode(p) < 91 Then 'not Z[
                        KeyChar(p) = UNCode(p) - 64
                        KeyCode(p) = UNChar(KeyChar(p)) 'translate to number by UN number
                    End If
                End If
            Next
            'create key code rearrange pairs even to odd. this procedure is place -specific
            For p = nUserIDLength To 1 Step -2
                sCalcKey = Chr(KeyCode(p)) & sCalcKey
                'translate to character
            Next
            'check length
            Do
                ' The full code sequence is prepended until the key reaches at least 12
                ' characters.
                For p = 1 To nUserIDLength
                    sCalcKey = Chr(KeyCode(p)) & sCalcKey
                Next
            Loop While sCalcKey.Length <= 11

            sKeycalc = sCalcKey
            sKeytrim = Mid(sKeytrim, 1, 10)
            sKeycalc = Mid(sKeycalc, 1, 10)

            ' A match is the only thing that sets authorization to True. The checks after it can
            ' only clear it.
            If sKeycalc = sKeytrim Then gbAuthorized = True
            If sUserIDtrim = "" Then gbAuthorized = False
            ' IDs shorter than six characters are rejected even when the key matches.
            If Len(sUserIDtrim) < 6 Then gbAuthorized = False

            ' Counts equal neighbours among the first six characters. A count of 5 means all six
            ' are the same, as in "AAAAAA".
            For q As Integer = 1 To 5
                If Mid(sUserIDtrim, q, 1) = Mid(sUserIDtrim, q + 1, 1) Then
                    nSpace = nSpace + 1
                End If
            Next q

            If nSpace = 5 Then gbAuthorized = False

        Catch ex As Exception
            gbAuthorized = False

        End Try

    End Sub


#End Region
End Class
