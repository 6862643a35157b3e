Option Compare Text
Imports System.ComponentModel
Imports System.IO
Imports System.Security.Cryptography
Imports System.Runtime.InteropServices
Imports System.Drawing.Printing

''' <summary>
''' Grants runtime licenses by reading encrypted .lic files from the Windows system directory.
''' frmLicense needs a full license file whose decrypted text starts with a fixed marker.
''' frmLicenseTrial reads a trial file that holds an expiration date, a last-run date and a day
''' count, then updates and rewrites it.
''' </summary>
Public Class LicWindowsFileLicenseProvider

    Inherits LicenseProvider

    ''' <summary>
    ''' License handed back on success; its key is simply the full name of the licensed type.
    ''' </summary>
    Public Class RunTimeLicense

        Inherits License

        Private owner As LicWindowsFileLicenseProvider

        Private typ As Type

        Public Sub New(ByVal owner As LicWindowsFileLicenseProvider, ByVal typ As Type)

            Me.owner = owner

            Me.typ = typ

        End Sub

        Public Overrides ReadOnly Property licensekey() As String

            Get

                Return typ.FullName

            End Get

        End Property

        ''' <summary>
        ''' Holds no resources, so there is nothing to release.
        ''' </summary>
        Public Overrides Sub Dispose()

        End Sub

    End Class

    ''' <summary>
    ''' Failures are caught, shown in a message box and turned into a Nothing result, whatever
    ''' allowExceptions says. Outside runtime mode the function reaches its end without a Return, so
    ''' the result is Nothing there as well.
    ''' </summary>
    Public Overrides Function GetLicense(ByVal context As System.ComponentModel.LicenseContext, _
    ByVal typ As System.Type, ByVal instance As Object, ByVal allowExceptions As Boolean) As System.ComponentModel.License


        Dim fc As New FileCryptor

        Dim str As StreamReader

        ' Length of the namespace part of the type name, e.g. FullName "Payroll.frmLicense" (18)
        ' minus Name "frmLicense" (10) minus the dot gives 7, so Left$ yields "Payroll". A type
        ' with no namespace gives -1, which Left$ rejects with an error.
        Dim LenPos As Object = Len(typ.FullName) - Len(typ.Name) - 1

        ' With the example above this is <SystemDirectory>\PayrollTrial_v1.lic; the full license
        ' at 59 would be <SystemDirectory>\Payroll_v1.lic.
        Dim TrialLicensefilename As String = Environment.SystemDirectory & "\" & Left$(typ.FullName, CInt(LenPos)) & "Trial_v1.lic"

        Dim licensefilename As String = Left$(typ.FullName, CInt(LenPos))

        Dim CompleteLicfilename As String = Environment.SystemDirectory & "\" & licensefilename & "_v1.lic"


        ' Only the two license forms are checked against files; any other type at runtime falls
        ' through to the unconditional license at the end.
        If context.UsageMode = LicenseUsageMode.Runtime Then

            If typ.Name = "frmLicense" Then

                Dim compareString As String = "DorneVia license 2005"

                Try

                    Dim filedate As String

                    ' Dir$ returns an empty string when no file matches, which is treated as a
                    ' missing license.
                    filedate = Dir$(CompleteLicfilename)

                    If filedate = "" Then

                        Throw New Exception("Could not find license for " & licensefilename)

                    End If

                    ' Only the start of the decrypted text is checked; anything after the marker
                    ' is ignored.
                    Dim str2 As String = fc.DecryptAndReadStringFromFile(CompleteLicfilename)

                    If Not str2.StartsWith(compareString) Then

                        Throw New Exception("DorneVia Trial license expired")

                    End If

                Catch er As Exception

                    MsgBox(er.Message)

                    Return Nothing

                Finally
                    If Not (str Is Nothing) Then
                        str.Close()
                    End If
                End Try

                Return New RunTimeLicense(Me, typ)

            End If

            If typ.Name = "frmLicenseTrial" Then

                Dim compareString As String = "DorneViaTrial license expiration Data: "

                Try

                    Dim strCurrentMsg As String
                    Dim lFirstSepPos As Int32
                    Dim lHowDeepInsideStr As Int32
                    Dim strExpirationDate As Date
                    Dim strIsTrialTxt As String = "DorneViaTrial trial license"
                    Dim strLicenseExpiredTxt As String = "DorneVia Trial license expired."
                    Dim filedate As String

                    filedate = Dir$(TrialLicensefilename)

                    If filedate = "" Then

                        Throw New Exception("Could not find license for " & licensefilename)

                    End If

                    ' The decrypted text is in one of three states: the fresh-trial marker, the
                    ' expired message, or compareString followed by "expiration|lastrun|days".
                    strCurrentMsg = fc.DecryptAndReadStringFromFile(TrialLicensefilename)
                    ' Check if this is a new trial license
                    If strCurrentMsg.StartsWith(strIsTrialTxt) Then
                        Dim newstrExpirationDataTxt As String = compareString

                        ' A fresh trial starts as expiration = today + 30, last run = today, day
                        ' count 30, separated by "|".
                        Dim DaystoExpire30 As String = CDate(DateAdd("D", 30, Now.ToShortDateString)) & "|" & Now.ToShortDateString & "|" & 30

                        fc.EncryptAndWriteStringToFile(newstrExpirationDataTxt & DaystoExpire30, TrialLicensefilename)

                    End If

                    ' Check if license has already 
                    ' expired.
                    If strCurrentMsg.StartsWith(strLicenseExpiredTxt) Then
                        Throw New Exception("DorneVia Trial license has expired.")
                    End If

                    ' Retrieve 
                    strCurrentMsg = fc.DecryptAndReadStringFromFile(TrialLicensefilename)

                    ' The file is decrypted again so that a trial just set up at 133 is parsed in
                    ' its new form rather than from the stale fresh-trial text.
                    If Not strCurrentMsg.StartsWith(compareString) Then

                        Throw New Exception("Invalid license for " & licensefilename)

                    Else

                        ' Parse expiration data.
                        lHowDeepInsideStr = compareString.Length
                        ' Mid$ is one-based, so starting at compareString.Length begins on the
                        ' marker's trailing space, and the length runs up to the character before
                        ' the first "|".
                        lFirstSepPos = InStr(lHowDeepInsideStr + 1, strCurrentMsg, "|", CompareMethod.Text)
                        strExpirationDate = CDate(Mid$(strCurrentMsg, lHowDeepInsideStr, lFirstSepPos - lHowDeepInsideStr))
                        ' Keeps only the text after the first "|", leaving "lastrun|days" for the
                        ' next parse.
                        strCurrentMsg = Mid$(strCurrentMsg, lFirstSepPos + 1, Len(strCurrentMsg) - lFirstSepPos)
                        Dim strLastRundate As Date

                        lHowDeepInsideStr = 1
                        ' Searches from position 2 for the separator after the last-run date.
                        lFirstSepPos = InStr(lHowDeepInsideStr + 1, strCurrentMsg, "|", CompareMethod.Text)
                        strLastRundate = CDate(Mid$(strCurrentMsg, lHowDeepInsideStr, lFirstSepPos - lHowDeepInsideStr))
                        strCurrentMsg = Mid$(strCurrentMsg, lFirstSepPos + 1, Len(strCurrentMsg) - lFirstSepPos)

                        Dim strlastrunduration As Integer

                        lHowDeepInsideStr = 1

                        ' What remains after the second "|" is the day count, so the whole
                        ' remainder is taken.
                        lFirstSepPos = strCurrentMsg.Length + 1

                        strlastrunduration = CInt(Mid$(strCurrentMsg, lHowDeepInsideStr, lFirstSepPos - lHowDeepInsideStr))

                        Dim datecheck As Integer
                        Dim NextExpirationdate As Date
                        Dim NewlastRunDate As String

                        ' The file is overwritten with the expired message, so later runs stop at
                        ' the expired-text check before any date parsing.
                        If Now > strExpirationDate Then
                            ' license expired 
                            Dim strExpiredMsg As String = strLicenseExpiredTxt
                            fc.EncryptAndWriteStringToFile(strExpiredMsg, TrialLicensefilename)
                            Throw New Exception("DorneVia Trial license expired.")
                        ElseIf strLastRundate <= Now And strExpirationDate >= Now Then
                            NextExpirationdate = CDate(DateAdd("D", CDbl(strlastrunduration), Today()).ToShortDateString())
                            If NextExpirationdate < strExpirationDate Then
                                strExpirationDate = NextExpirationdate
                                NewlastRunDate = CDate(DateAdd("D", -30, strExpirationDate)).ToShortDateString()
                                strLastRundate = CDate(NewlastRunDate)
                            End If

                            ' The stored count becomes the days left; e.g. a run on day D+5 with
                            ' expiration D+30 writes 25.
                            Dim DaystoExpire1 As String = compareString & CDate(strExpirationDate) & "|" & CDate(strLastRundate) & "|" & DateDiff("D", Today(), strExpirationDate)

                            fc.EncryptAndWriteStringToFile(DaystoExpire1, TrialLicensefilename)
                            MsgBox("You have " & DateDiff("D", Today(), strExpirationDate) & " day(s) remaining before this trial expires.")
                        End If

                        ' A last-run date in the future means the clock went back. Expiration is
                        ' reset to today plus the stored day count and last run to 30 days before
                        ' that, then the file is rewritten.
                        If strLastRundate > Now Then
                            NextExpirationdate = CDate(DateAdd("D", CDbl(strlastrunduration), Today()).ToShortDateString())
                            strExpirationDate = CDate(NextExpirationdate)
                            NewlastRunDate = CDate(DateAdd("D", -30, strExpirationDate)).ToShortDateString()
                            strLastRundate = CDate(NewlastRunDate)
                            Dim DaystoExpire As String = compareString & CDate(strExpirationDate) & "|" & CDate(strLastRundate) & "|" & DateDiff("D", Today(), strExpirationDate)
                            fc.EncryptAndWriteStringToFile(DaystoExpire, TrialLicensefilename)
                            MsgBox("You have " & DateDiff("D", Today(), strExpirationDate) & " days before this trial expires")
                        End If

                    End If

                Catch er As Exception
                    MsgBox(er.Message)
                    Return Nothing
                Finally
                    If Not (str Is Nothing) Then
                        str.Close()
                    End If
                End Try

                ' Reached only when no exception was thrown above.
                Return New RunTimeLicense(Me, typ)

            End If

        End If
        ' Any other type in runtime mode gets a license without a file check.
        If context.UsageMode = LicenseUsageMode.Runtime Then

            Return New RunTimeLicense(Me, typ)

        End If
    End Function
End Class
