''' <summary>
''' Shows the program's license terms in a read-only style dialog. When the form loads it builds two
''' fixed texts, one for unregistered users and one for registered users. It then puts one of them
''' into the text box, chosen by global flags set elsewhere in the program. The OK button only
''' closes the form.
''' </summary>
Public Class frmLicense

    ''' <summary>
    ''' Calls the base constructor first and then InitializeComponent, so txtLicense and btnOK exist
    ''' before the Load handler runs and writes to them.
    ''' </summary>
    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

    End Sub

    ''' <summary>
    ''' Builds both license texts on every load, whichever one will be shown, then copies the chosen
    ''' one into txtLicense. Because the strings are rebuilt each time, changes to the global flags
    ''' between openings of the form take effect on the next load.
    ''' </summary>
    Private Sub frmLicense_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Holds the evaluation terms that are shown when the unregistered flag is set.
        Dim sLicense1 As String
        ' Holds the full agreement that is shown when only the registered flag is set.
        Dim sLicense2 As String

        ' Each paragraph ends with two Chr(13)+Chr(10) pairs, which is a carriage return and line
        ' feed twice. A multiline text box needs the CR LF pair to break a line, so the doubled
        ' pair leaves one blank line between paragraphs. Doubled quote marks inside a literal
        ' produce a single quote character in the text.
        sLicense1 = "UNREGISTERED USERS" & Chr(13) + Chr(10) + Chr(13) + Chr(10) & _
            "LIMITED WARRANTY" & Chr(13) + Chr(10) + Chr(13) + Chr(10) & _
            "THE PROGRAM IS PROVIDED ""AS IS"" WITHOUT WARRANTY OF ANY KIND, EITHER EXPRESS OR IMPLIED, INCLUDING, BUT NOT LIMITED TO WARRANTIES OF MERCHANTABILITY OR FITNESS FOR A PARTICULAR PURPOSE.  IN NO EVENT WILL THE AUTHOR or AUTHORS BE LIABLE TO YOU FOR ANY DAMAGES, INCLUDING INCIDENTAL OR CONSEQUENTIAL DAMAGES, ARISING OUT OF THE USE OF THE PROGRAM, EVEN IF ADVISED OF THE POSSIBILITY OF SUCH DAMAGES." & Chr(13) + Chr(10) + Chr(13) + Chr(10) & _
            "SolteVia is a shareware program and is provided at no charge to the user for evaluation.  The purpose of shareware software is to provide personal computer users with quality software on a ""try before you buy"" basis, however payment is still required for continued use of the product." & Chr(13) + Chr(10) + Chr(13) + Chr(10) & _
            "If you find this program useful and continue to use it after the trial period, you must make a registration payment (see the registration instructions for details).  This registration fee will license one user to use one copy of SolteVia on any one computer at any one time.  All users will receive a copy of the latest release when they register, or it will be made available for downloading, and free technical support." & Chr(13) + Chr(10) + Chr(13) + Chr(10) & _
            "All users must register and pay for their copies within 45 days of first use or their license is withdrawn.  Site License and multiple user license arrangements may be made by contacting TalleVex Software." & Chr(13) + Chr(10) + Chr(13) + Chr(10) & _
            "Anyone distributing this product for any kind of remuneration must first contact TalleVex Software for authorization." & Chr(13) + Chr(10) + Chr(13) + Chr(10) & _
            "You may distribute this software to friends and colleagues but you must include all files in the original distribution.  Please encourage them to register their copy if they find that they make use of it." & Chr(13) + Chr(10) + Chr(13) + Chr(10)


        ' Built the same way as sLicense1: a heading, then paragraphs each followed by a blank
        ' line. It also carries section headings such as the numbered license clauses and the
        ' warranty part.
        sLicense2 = "REGISTERED USERS" & Chr(13) + Chr(10) + Chr(13) + Chr(10) & _
        "This is a legal agreement between you (either an individual or an entity) and TalleVex Software.  By using the SOFTWARE, you agree to be bound by the terms of this Agreement." & Chr(13) + Chr(10) + Chr(13) + Chr(10) & _
        "SOFTWARE(LICENSE)" & Chr(13) + Chr(10) + Chr(13) + Chr(10) & _
        "1.   GRANT OF LICENSE.  This License Agreement (License) permits you to use a single copy, or multiples copies if you are the only user of the software product identified above, which may include user documentation provided in on-line or electronic form (SOFTWARE).  The SOFTWARE is licensed as a single product, to an individual user, or group of users for Multiple User Licenses and Site Licenses.  This Agreement requires that each user of the SOFTWARE be Licensed, either individually, or as part of a group.  A Multi-User License provides for a specified number of users to use this SOFTWARE at any time.  This does not provide for concurrent user Licensing unless specifically agreed upon and ordered as such at an additional cost above the normal licensing fee.  Each user of this SOFTWARE must be covered either individually, or as part of a group Multi-User License.  The SOFTWARE is in use on a computer when it is loaded into the temporary memory (i.e. RAM) or installed into the permanent memory (e.g. hard disk) of that computer.  This software may be installed on a network provided that appropriate restrictions are in place limiting the use to registered users only." & Chr(13) + Chr(10) + Chr(13) + Chr(10) & _
        "2.   COPYRIGHT.  All physical copies of the software are the property of the registered user(s) but use of the software is restricted according to the terms as specified above (GRANT OF LICENSE).  The SOFTWARE is protected by United States of America copyright laws and international treaty provisions.  All Intellectual Property Rights (IPR) remain the property of TalleVex Software.  You may not copy the printed materials accompanying the SOFTWARE (if any), nor print copies of any user documentation provided in on-line or electronic form unless for the specific use of a legally registered user as specified above (GRANT OF LICENSE).  You must not redistribute the registration codes provided, either on paper, electronically, or as stored in the files SOLTEVIA.REG, SOLTEVIA.INI,  or any other form." & Chr(13) + Chr(10) + Chr(13) + Chr(10) & _
        "3.   OTHER RESTRICTIONS.  The registration notification provided, showing your authorization code and this License is your proof of license to exercise the rights granted herein and must be retained by you.  You may not rent or lease the SOFTWARE, but you may transfer your rights under this License on a permanent basis, provided you transfer this License, the SOFTWARE and all accompanying printed materials, retain no copies, and the recipient agrees to the terms of this License.  You may not reverse engineer, decompile, or disassemble the SOFTWARE, except to the extent the foregoing restriction is expressly prohibited by applicable law." & Chr(13) + Chr(10) + Chr(13) + Chr(10) & _
        "LIMITED(WARRANTY)" & Chr(13) + Chr(10) + Chr(13) + Chr(10) & _
        "LIMITED WARRANTY.  TalleVex Software warrants that the SOFTWARE will perform substantially in accordance with the accompanying printed material (if any) and on-line documentation for a period of 365 days from the date of receipt." & Chr(13) + Chr(10) + Chr(13) + Chr(10) & _
        "CUSTOMER REMEDIES.  TalleVex Software entire liability and your exclusive remedy shall be, at TalleVex Software option, either (a) return of the price paid or (b) repair or replacement of the SOFTWARE that does not meet this Limited Warranty and that is returned to TalleVex Software with a copy of your receipt.  This Limited Warranty is void if failure of the SOFTWARE has resulted from accident, abuse, or misapplication.  Any replacement SOFTWARE will be warranted for the remainder of the original warranty period or thirty (30) days, whichever is longer." & Chr(13) + Chr(10) + Chr(13) + Chr(10) & _
        "NO OTHER WARRANTIES.  To the maximum extent permitted by applicable law, TalleVex Software disclaims all other warranties, either express or implied, including but not limited to implied warranties of merchantability and fitness for a particular purpose, with respect to the SOFTWARE and any accompanying written materials." & Chr(13) + Chr(10) + Chr(13) + Chr(10) & _
        "NO LIABILITY FOR CONSEQUENTIAL DAMAGES. To the maximum extent permitted by applicable law, in no event shall TalleVex Software be liable for any damages whatsoever (including, without limitation, damages for loss of business profits, business interruption, loss of business information, or other pecuniary loss) arising out of the use or inability to use the SOFTWARE, even if TalleVex Software has been advised of the possibility of such damages." & Chr(13) + Chr(10) + Chr(13) + Chr(10)


        ' The unregistered flag is tested first, so if both flags are true the unregistered text
        ' wins. If neither flag is set, txtLicense.Text is not assigned here and the box keeps
        ' whatever text it already had.
        If gbMnuLicenseUnregistered Then
            txtLicense.Text = sLicense1
        ElseIf gbMnuLicenseRegistered Then
            txtLicense.Text = sLicense2
        End If

        ' Clears any selection length so the license text is not shown highlighted when the dialog
        ' first appears.
        txtLicense.SelectionLength = 0
    End Sub

    ''' <summary>
    ''' Only closes the dialog, and nothing on the form is saved.
    ''' </summary>
    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        Close()
    End Sub
End Class
