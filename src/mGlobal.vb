' Program-wide shared values: fixed product and contact strings, the version, and changeable
' registration and trial state.
Option Explicit On
Option Strict On
Module mGlobal
    Public gsVersion As String = "2.0"
    ''' <summary>
    ''' Both flags start False, so the program counts as neither authorized nor in trial until
    ''' something sets them.
    ''' </summary>
    Public gbAuthorized As Boolean = False
    Public gbTrial As Boolean = False
    Public gsCopyright As String = "Copyright© 2005 TalleVex Software"
    Public gsEmail As String = "support@vendor.example"
    Public gsYahooEmail As String = "owner@webmail.example"
    Public gsWebsite As String = "www.vendor.example/software"
    Public gsCompany As String = "TalleVex Software"
    Public gsAddress As String = "TalleVex Software" & vbCrLf & _
        "100 Sample Street" & vbCrLf & _
        "Springfield, ST  00000-0000" & vbCrLf & _
        "USA"

    Public gbMnuLicenseUnregistered As Boolean = False
    Public gbMnuLicenseRegistered As Boolean = False

    ''' <summary>
    ''' These strings have no initializer and start as Nothing, so code that reads them must allow
    ''' for that until they are assigned.
    ''' </summary>
    Public gsTodaysDateKey As String
    Public gsVersionNowLoaded As String
    Public gsFirstLoadDateKey As String
    Public gsDaysRemaining As String
    Public gsInstalledVersion As String
    Public gsUserID As String
    Public gsKey As String
    Public gsTodaysDate As String
    Public gsFirstLoadDate As String

End Module
