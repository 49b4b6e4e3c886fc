Public Class objValidations

    ''' <summary>
    ''' Dot-separated upper-case codes; empty until SetSuffixes runs.
    ''' </summary>
    Dim strValidSuffixes As String

    Public Function ValidateEmail(ByVal strEmail As String) As String
        ' Function that validates an email address.  It checks the following:
        '		a) Checks to ensure that there is an @ symbol in the proper place in the address (IN pos 2 - n - 1)
        '		b) There is only 1 @ symbol
        '		c) It has a period somewhere after the @ and it is followed by a valid suffix
        '		d) The suffix is reasonable.
        '		e) There isn't an email address under 6 characters, which couldn't possibly be valid
        '
        ' INPUT  - STRING: The email address
        ' OUTPUT - STRING: "OK" if the email is valid; otherwise, it returns a string of reasons
        '				   that it isn't.

        Dim bAddressPassed As Boolean

        Dim iFirstSymbolLoc As Integer
        Dim iCurrentAtLocation As Integer
        Dim iLocationOfPeriod As Integer = 1   ' without an '@' the suffix search starts at the beginning

        Dim iNumAtSymbols As Integer

        Dim strEmailAddress As String
        Dim strInvalidReason As String
        Dim strThisSuffix As String

        iNumAtSymbols = 0
        bAddressPassed = True

        strInvalidReason = "The email address specified is invalid for the following reasons:"

        If InStr(1, strEmail, "@") = 0 Then
            strInvalidReason = strInvalidReason & vbNewLine & "-- The email address is missing a '@' character"
            bAddressPassed = False
        End If

        If InStr(1, strEmail, "@") = 1 Then
            strInvalidReason = strInvalidReason & vbNewLine & "-- The '@' symbol may not be the first character in an email address"
            bAddressPassed = False
        End If

        ' With an empty address InStr and Len are both 0, so this reason is added as well as the
        ' missing '@' one.
        If InStr(1, strEmail, "@") = Len(strEmail) Then
            strInvalidReason = strInvalidReason & vbNewLine & "-- The '@' symbol may not be the last character in an email address"
            bAddressPassed = False
        End If

        strEmailAddress = strEmail

        ' Check for extra '@' addresses
        Do While InStr(1, strEmailAddress, "@") <> 0
            iNumAtSymbols = iNumAtSymbols + 1
            ' Drops everything up to and including the first '@', so the string shrinks each pass
            ' and the loop ends; "a@b@c" counts 2.
            strEmailAddress = Right(strEmailAddress, Len(strEmailAddress) - InStr(1, strEmailAddress, "@"))
        Loop

        If iNumAtSymbols > 1 Then
            strInvalidReason = strInvalidReason & vbNewLine & "-- There are more than 1 '@' character in the address"
            bAddressPassed = False
        End If

        ' Must run before the suffix check, because strValidSuffixes is only filled by
        ' SetSuffixes.
        SetSuffixes()

        ' Make sure that there is a period that follows the '@' symbol and is followed by a valid domain
        iFirstSymbolLoc = InStr(1, strEmail, "@")
        iCurrentAtLocation = iFirstSymbolLoc

        ' This loop is to capture the last period in the domain name in order to check on the validity of the suffix
        Do While iCurrentAtLocation > 0
            iLocationOfPeriod = iCurrentAtLocation
            iCurrentAtLocation = InStr(iCurrentAtLocation + 1, strEmail, ".")
        Loop

        strThisSuffix = Right(strEmail, Len(strEmail) - InStr(iLocationOfPeriod, strEmail, ".")).ToUpper

        ' The suffix must be a whole entry of the dot-joined list, between two dots.
        If InStr(1, strValidSuffixes & ".", "." & strThisSuffix & ".") = 0 Then
            strInvalidReason = strInvalidReason & vbNewLine & "-- The suffix of the email address is not valid (e.g., '.com', '.org', etc.)"
            bAddressPassed = False
        End If

        ' Length is counted after trimming, so surrounding spaces do not count toward the 6.
        If strEmail.Trim.Length < 6 Then
            strInvalidReason = strInvalidReason & vbNewLine & "-- The email address is less than 6 characters in length; this isn't possible"
            bAddressPassed = False
        End If

        ' Valid addresses return exactly "OK"; otherwise the header line followed by one reason
        ' per line.
        If Not bAddressPassed Then
            ValidateEmail = strInvalidReason.Trim
        Else
            ValidateEmail = "OK"
        End If

    End Function

    Public Sub SetSuffixes()
        ' Valid email address suffixes; you can add any here

        strValidSuffixes = ".COM.EDU.GOV.NET.BIZ.ORG.TV"

        strValidSuffixes = strValidSuffixes + ".AF.AL.DZ.AS.AD.AO.AI.AQ.AG.AP.AR.AM.AW.AU.AT.AZ.BS.BH.BD.BB.BY"
        strValidSuffixes = strValidSuffixes + ".BE.BZ.BJ.BM.BT.BO.BA.BW.BV.BR.IO.BN.BG.BF.MM.BI.KH.CM.CA.CV.KY"
        strValidSuffixes = strValidSuffixes + ".CF.TD.CL.CN.CX.CC.CO.KM.CG.CD.CK.CR.CI.HR.CU.CY.CZ.DK.DJ.DM.DO"
        strValidSuffixes = strValidSuffixes + ".TP.EC.EG.SV.GQ.ER.EE.ET.FK.FO.FJ.FI.CS.SU.FR.FX.GF.PF.TF.GA.GM.GE.DE"
        strValidSuffixes = strValidSuffixes + ".GH.GI.GB.GR.GL.GD.GP.GU.GT.GN.GW.GY.HT.HM.HN.HK.HU.IS.IN.ID.IR.IQ"
        strValidSuffixes = strValidSuffixes + ".IE.IL.IT.JM.JP.JO.KZ.KE.KI.KW.KG.LA.LV.LB.LS.LR.LY.LI.LT.LU.MO.MK.MG"
        strValidSuffixes = strValidSuffixes + ".MW.MY.MV.ML.MT.MH.MQ.MR.MU.YT.MX.FM.MD.MC.MN.MS.MA.MZ.NA"
        strValidSuffixes = strValidSuffixes + ".NR.NP.NL.AN.NT.NC.NZ.NI.NE.NG.NU.NF.KP.MP.NO.OM.PK.PW.PA.PG.PY"
        strValidSuffixes = strValidSuffixes + ".PE.PH.PN.PL.PT.PR.QA.RE.RO.RU.RW.GS.SH.KN.LC.PM.ST.VC.SM.SA.SN.SC"
        strValidSuffixes = strValidSuffixes + ".SL.SG.SK.SI.SB.SO.ZA.KR.ES.LK.SD.SR.SJ.SZ.SE.CH.SY.TJ.TW.TZ.TH.TG.TK"
        strValidSuffixes = strValidSuffixes + ".TO.TT.TN.TR.TM.TC.TV.UG.UA.AE.UK.US.UY.UM.UZ.VU.VA.VE.VN.VG.VI"
        strValidSuffixes = strValidSuffixes + ".WF.WS.EH.YE.YU.ZR.ZM.ZW"

        ' Keeps the list upper case so it matches the upper-cased suffix even if lower-case codes
        ' are added above.
        strValidSuffixes = UCase(strValidSuffixes)
    End Sub

    Public Function CheckString(ByVal strInput As String) As String
        ' Function that looks for HTML ASCII-based characters in a string and replaces them with
        ' their corresponding character
        Dim strReplacementString As String

        Dim iCurrentPointer As Integer
        Dim iReferencePointer As Integer

        ' Replace mathematical characters in ASCII; called when adding a user
        iCurrentPointer = InStr(1, strInput, "&#")

        Do While iCurrentPointer > 0
            iReferencePointer = InStr(iCurrentPointer, strInput, ";")

            If iReferencePointer > 0 Then
                Select Case Mid(strInput, iCurrentPointer, iReferencePointer - iCurrentPointer + 1)
                    Case "&#39;"
                        strReplacementString = "'"
                    Case "&#47;"
                        strReplacementString = "/"
                    Case "&#241;"
                        strReplacementString = "?"
                    Case Else
                        strReplacementString = ""
                End Select

                ' Replaces every copy of this entity in the string, not just the one found;
                ' unknown "&#...;" entities are removed.
                strInput = strInput.Replace(Mid(strInput, iCurrentPointer, iReferencePointer - iCurrentPointer + 1), strReplacementString)
            Else
                ' An "&#" with no ';' after it ends decoding, and the rest of the text is left as
                ' it is.
                Exit Do
            End If

            ' The search resumes where the replaced entity began, as Replace shortened the string.
            iCurrentPointer = InStr(iCurrentPointer, strInput, "&#")

        Loop

        iCurrentPointer = InStr(1, strInput, "&quot;")
        If iCurrentPointer > 0 Then
            ' Full "&quot;" is replaced before bare "quot;" so it becomes one quote rather than
            ' '&' plus a quote.
            strInput = strInput.Replace("&quot;", Chr(34))
        End If

        iCurrentPointer = InStr(1, strInput, "quot;")
        If iCurrentPointer > 0 Then
            strInput = strInput.Replace("quot;", Chr(34))
        End If

        iCurrentPointer = InStr(1, strInput, "&amp;")
        If iCurrentPointer > 0 Then
            ' Decoded last, so an '&' it produces is not read again by the steps above.
            strInput = strInput.Replace("&amp;", "&")
        End If

        CheckString = strInput

    End Function

    Public Function ConvertHTMLColorsToRGB(ByVal strInput As String) As String
        ' This function converts the HTML hex color values to RGB color values
        ' e.g., #CCCCCC = 204,204,204
        ' INPUT   - STRING: The hex representation of the color (e.g., #CCCCCC)
        ' OUTPUT  - STRING: The decimal representation (102,102,102)

        Dim strNumbersAndLetters(7), strRGB As String
        Dim iArrayOfHexLetters(7) As Integer
        Dim iloop As Integer

        Dim iHexLetterOfString As Integer

        iHexLetterOfString = 0

        ' Reads at most the first 7 characters; non-hex characters leave 0.
        For iloop = 0 To Math.Min(strInput.Length, 7) - 1
            strNumbersAndLetters(iloop) = strInput.Substring(iloop, 1)

            Select Case strNumbersAndLetters(iloop)
                Case "#"
                    ' Each '#' moves the start of the digits one place, so "#CCCCCC" reads indices
                    ' 1 to 6 and "CCCCCC" reads 0 to 5.
                    iHexLetterOfString = iHexLetterOfString + 1
                Case "0", "1", "2", "3", "4", "5", "6", "7", "8", "9"
                    iArrayOfHexLetters(iloop) = CInt(strNumbersAndLetters(iloop))
                Case "A", "a"
                    iArrayOfHexLetters(iloop) = 10
                Case "B", "b"
                    iArrayOfHexLetters(iloop) = 11
                Case "C", "c"
                    iArrayOfHexLetters(iloop) = 12
                Case "D", "d"
                    iArrayOfHexLetters(iloop) = 13
                Case "E", "e"
                    iArrayOfHexLetters(iloop) = 14
                Case "F", "f"
                    iArrayOfHexLetters(iloop) = 15
            End Select

        Next

        strRGB = ((iArrayOfHexLetters(0 + iHexLetterOfString) * 16) + iArrayOfHexLetters(1 + iHexLetterOfString)).ToString
        strRGB = strRGB & "," & ((iArrayOfHexLetters(2 + iHexLetterOfString) * 16) + iArrayOfHexLetters(3 + iHexLetterOfString)).ToString
        strRGB = strRGB & "," & ((iArrayOfHexLetters(4 + iHexLetterOfString) * 16) + iArrayOfHexLetters(5 + iHexLetterOfString)).ToString

        ConvertHTMLColorsToRGB = strRGB
    End Function

#Region "LTESting Validation"
    Public Function ValidateAlphanumericString(ByVal strInput As String) As Boolean
        Dim iCount As Integer
        Dim AlphaNumString As String = "ABCDEFGHIJKLMNOPQRSTUVWXYZ0123456789"

        ' Only A-Z and 0-9 pass, compared after ToUpper; an empty string returns True.
        For iCount = 0 To strInput.Length - 1
            If InStr(AlphaNumString, strInput.Substring(iCount, 1).ToUpper) = 0 Then
                Return False
            End If
        Next

        Return True
    End Function

#End Region
End Class
