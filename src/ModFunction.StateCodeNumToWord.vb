' Turns values held in module-level variables into text. StateCode maps a state name in Var1 to a
' two-digit code string in Var2. NumToWord turns the amount in PayAmount into upper-case words in
' InWords, grouped in lakhs and crores. It splits the rounded amount into its last five digits and
' a leading lakh count: NUMBERTOWORD words the five digits, and the lakh count is worded from its
' own list or, from 100 up, through NUMBERTOWORD again as crores and remaining lakhs. Both subs
' take no arguments and return nothing, so callers must set the input variable before the call and
' read the output after it.
Imports System.Data.SqlClient
Imports System.Runtime.InteropServices
Imports Microsoft.Win32
Partial Module ModFunction


    ''' <summary>
    ''' Matches Var1 against a fixed list of names, spelled as written there, and stores the paired
    ''' code in Var2 as text so leading zeros such as "04" survive. A name not in the list,
    ''' including Nothing or a different spelling, sets Var2 to an empty string instead of keeping
    ''' an earlier value.
    ''' </summary>
    Public Sub StateCode()
        If Var1 = "Andaman And Nicobar Island" Then
            Var2 = "35"
        ElseIf Var1 = "Andhra Pradesh (New)" Then
            Var2 = "37"
        ElseIf Var1 = "Andhra Pradesh (Old)" Then
            Var2 = "28"
        ElseIf Var1 = "Arunachal Pradesh" Then
            Var2 = "12"
        ElseIf Var1 = "Assam" Then
            Var2 = "18"
        ElseIf Var1 = "Bihar" Then
            Var2 = "10"
        ElseIf Var1 = "Chandigarh" Then
            Var2 = "04"
        ElseIf Var1 = "Chattisgarh" Then
            Var2 = "22"
        ElseIf Var1 = "Dadra And Nagar Haveli" Then
            Var2 = "26"
        ElseIf Var1 = "Daman And Diu" Then
            Var2 = "25"
        ElseIf Var1 = "Delhi" Then
            Var2 = "07"
        ElseIf Var1 = "Goa" Then
            Var2 = "30"
        ElseIf Var1 = "Gujarat" Then
            Var2 = "24"
        ElseIf Var1 = "Haryana" Then
            Var2 = "06"
        ElseIf Var1 = "Himachal Pradesh" Then
            Var2 = "02"
        ElseIf Var1 = "Jammu and Kashmir" Then
            Var2 = "01"
        ElseIf Var1 = "Jharkhand" Then
            Var2 = "20"
        ElseIf Var1 = "Karnataka" Then
            Var2 = "29"
        ElseIf Var1 = "Kerala" Then
            Var2 = "32"
        ElseIf Var1 = "Lakshwadeep" Then
            Var2 = "31"
        ElseIf Var1 = "Madhya Pradesh" Then
            Var2 = "23"
        ElseIf Var1 = "Maharashtra" Then
            Var2 = "27"
        ElseIf Var1 = "Manipur" Then
            Var2 = "14"
        ElseIf Var1 = "Meghlaya" Then
            Var2 = "17"
        ElseIf Var1 = "Mizoram" Then
            Var2 = "15"
        ElseIf Var1 = "Nagaland" Then
            Var2 = "13"
        ElseIf Var1 = "Odisha" Then
            Var2 = "21"
        ElseIf Var1 = "Puducherry" Then
            Var2 = "34"
        ElseIf Var1 = "Punjab" Then
            Var2 = "03"
        ElseIf Var1 = "Rajasthan" Then
            Var2 = "08"
        ElseIf Var1 = "Sikkim" Then
            Var2 = "11"
        ElseIf Var1 = "Tamil Nadu" Then
            Var2 = "33"
        ElseIf Var1 = "Telangana" Then
            Var2 = "36"
        ElseIf Var1 = "Tripura" Then
            Var2 = "16"
        ElseIf Var1 = "Uttar Pradesh" Then
            Var2 = "09"
        ElseIf Var1 = "Uttarakhand" Then
            Var2 = "05"
        ElseIf Var1 = "West Bengal" Then
            Var2 = "19"
        ElseIf Var1 = "Ladakh" Then
            Var2 = "38"
        Else
            Var2 = ""
        End If
    End Sub

    ''' <summary>
    ''' Reads PayAmount and writes InWords. Amounts of up to five digits are worded by NUMBERTOWORD
    ''' alone. Longer ones get a lakh or crore prefix, built in lc, ahead of those words.
    ''' </summary>
    Public Sub NumToWord()

        'Convert 203 into Word Format

        Dim Str_temp, lc As String
        Dim NumVal As String
        ' Both hold digit positions although declared String. The arithmetic and the Mid calls
        ' below rely on implicit conversion between text and numbers.
        Dim StartPos, LacLen As String
        Dim numb As Long
        Dim numk As Long

        ' Val returns a number, rounded to whole rupees and stored as its string form so the digit
        ' count below can split lakhs from the last five digits.
        NumVal = CStr(CLng(Val(PayAmount)))
        Str_temp = Mid(NumVal, 1, 1)

        ' A leading minus sign is dropped so the digit counts below see only digits, so a negative
        ' amount is worded like its positive value.
        If Str_temp = "-" Then
            ' Mid from position 2 with the full length as count returns everything after the sign,
            ' since Mid stops at the end of the string.
            NumVal = Mid(NumVal, 2, NumVal.Length)
        End If

        If NumVal.Length > 5 Then
            ' Example 1234567 has seven digits: StartPos is 3 and LacLen is 2, so the last five
            ' digits start at position 3 and the first two digits form the lakh count.
            StartPos = Val(NumVal.Length) - 4
            LacLen = Val(NumVal.Length) - 5

            ' Mid from StartPos returns the final five digits, "34567" in the example, converted
            ' implicitly to Long.
            numb = Mid(NumVal, StartPos, NumVal.Length)
            ' The leading digits give the lakh count, 12 in the example. Counts 1 to 99 get a
            ' lakh word below, and 100 or more is written in crore and lakh words.
            numk = Mid(NumVal, 1, LacLen)

            ' The string form of a Long has no leading zero, so numk is at least 1 and one branch
            ' of this chain always sets lc.
            If numk = 1 Then
                lc = "One Lac "
            ElseIf numk = 2 Then
                lc = "Two Lac "
            ElseIf numk = 3 Then
                lc = "Three Lac "
            ElseIf numk = 4 Then
                lc = "Four Lac "
            ElseIf numk = 5 Then
                lc = "Five Lac "
            ElseIf numk = 6 Then
                lc = "Six Lac "
            ElseIf numk = 7 Then
                lc = "Seven Lac "
            ElseIf numk = 8 Then
                lc = "Eight Lac "
            ElseIf numk = 9 Then
                lc = "Nine Lac "
            ElseIf numk = 10 Then
                lc = "Ten Lac "
            ElseIf numk = 11 Then
                lc = "Eleven Lac "
            ElseIf numk = 12 Then
                lc = "Twelve Lac "
            ElseIf numk = 13 Then
                lc = "Thirteen Lac "
            ElseIf numk = 14 Then
                lc = "Fourteen Lac "
            ElseIf numk = 15 Then
                lc = "Fifteen Lac "
            ElseIf numk = 16 Then
                lc = "Sixteen Lac "
            ElseIf numk = 17 Then
                lc = "Seventeen Lac "
            ElseIf numk = 18 Then
                lc = "Eighteen Lac "
            ElseIf numk = 19 Then
                lc = "Nineteen Lac "
            ElseIf numk = 20 Then
                lc = "Twenty Lac "
            ElseIf numk = 21 Then
                lc = "Twenty One Lac "
            ElseIf numk = 22 Then
                lc = "Twenty Two Lac "
            ElseIf numk = 23 Then
                lc = "Twenty Three Lac "
            ElseIf numk = 24 Then
                lc = "Twenty Four Lac "
            ElseIf numk = 25 Then
                lc = "Twenty Five Lac "
            ElseIf numk = 26 Then
                lc = "Twenty Six Lac "
            ElseIf numk = 27 Then
                lc = "Twenty Seven Lac "
            ElseIf numk = 28 Then
                lc = "Twenty Eight Lac "
            ElseIf numk = 29 Then
                lc = "Twenty Nine Lac "
            ElseIf numk = 30 Then
                lc = "Thirty Lac "
            ElseIf numk = 31 Then
                lc = "Thirty One Lac "
            ElseIf numk = 32 Then
                lc = "Thirty Two Lac "
            ElseIf numk = 33 Then
                lc = "Thirty Three Lac "
            ElseIf numk = 34 Then
                lc = "Thirty Four Lac "
            ElseIf numk = 35 Then
                lc = "Thirty Five Lac "
            ElseIf numk = 36 Then
                lc = "Thirty Six Lac "
            ElseIf numk = 37 Then
                lc = "Thirty Seven Lac "
            ElseIf numk = 38 Then
                lc = "Thirty Eight Lac "
            ElseIf numk = 39 Then
                lc = "Thirty Nine Lac "
            ElseIf numk = 40 Then
                lc = "Forty Lac "
            ElseIf numk = 41 Then
                lc = "Forty One Lac "
            ElseIf numk = 42 Then
                lc = "Forty Two Lac "
            ElseIf numk = 43 Then
                lc = "Forty Three Lac "
            ElseIf numk = 44 Then
                lc = "Forty Four Lac "
            ElseIf numk = 45 Then
                lc = "Forty Five Lac "
            ElseIf numk = 46 Then
                lc = "Forty Six Lac "
            ElseIf numk = 47 Then
                lc = "Forty Seven Lac "
            ElseIf numk = 48 Then
                lc = "Forty Eight Lac "
            ElseIf numk = 49 Then
                lc = "Forty Nine Lac "
            ElseIf numk = 50 Then
                lc = "Fifty Lac "
            ElseIf numk = 51 Then
                lc = "Fifty One Lac "
            ElseIf numk = 52 Then
                lc = "Fifty Two Lac "
            ElseIf numk = 53 Then
                lc = "Fifty Three Lac "
            ElseIf numk = 54 Then
                lc = "Fifty Four Lac "
            ElseIf numk = 55 Then
                lc = "Fifty Five Lac "
            ElseIf numk = 56 Then
                lc = "Fifty Six Lac "
            ElseIf numk = 57 Then
                lc = "Fifty Seven Lac "
            ElseIf numk = 58 Then
                lc = "Fifty Eight Lac "
            ElseIf numk = 59 Then
                lc = "Fifty Nine Lac "
            ElseIf numk = 60 Then
                lc = "Sixty Lac "
            ElseIf numk = 61 Then
                lc = "Sixty One Lac "
            ElseIf numk = 62 Then
                lc = "Sixty Two Lac "
            ElseIf numk = 63 Then
                lc = "Sixty Three Lac "
            ElseIf numk = 64 Then
                lc = "Sixty Four Lac "
            ElseIf numk = 65 Then
                lc = "Sixty Five Lac "
            ElseIf numk = 66 Then
                lc = "Sixty Six Lac "
            ElseIf numk = 67 Then
                lc = "Sixty Seven Lac "
            ElseIf numk = 68 Then
                lc = "Sixty Eight Lac "
            ElseIf numk = 69 Then
                lc = "Sixty Nine Lac "
            ElseIf numk = 70 Then
                lc = "Seventy Lac "
            ElseIf numk = 71 Then
                lc = "Seventy One Lac "
            ElseIf numk = 72 Then
                lc = "Seventy Two Lac "
            ElseIf numk = 73 Then
                lc = "Seventy Three Lac "
            ElseIf numk = 74 Then
                lc = "Seventy Four Lac "
            ElseIf numk = 75 Then
                lc = "Seventy Five Lac "
            ElseIf numk = 76 Then
                lc = "Seventy Six Lac "
            ElseIf numk = 77 Then
                lc = "Seventy Seven Lac "
            ElseIf numk = 78 Then
                lc = "Seventy Eight Lac "
            ElseIf numk = 79 Then
                lc = "Seventy Nine Lac "
            ElseIf numk = 80 Then
                lc = "Eighty Lac "
            ElseIf numk = 81 Then
                lc = "Eighty One Lac "
            ElseIf numk = 82 Then
                lc = "Eighty Two Lac "
            ElseIf numk = 83 Then
                lc = "Eighty Three Lac "
            ElseIf numk = 84 Then
                lc = "Eighty Four Lac "
            ElseIf numk = 85 Then
                lc = "Eighty Five Lac "
            ElseIf numk = 86 Then
                lc = "Eighty Six Lac "
            ElseIf numk = 87 Then
                lc = "Eighty Seven Lac "
            ElseIf numk = 88 Then
                lc = "Eighty Eight Lac "
            ElseIf numk = 89 Then
                lc = "Eighty Nine Lac "
            ElseIf numk = 90 Then
                lc = "Ninety Lac "
            ElseIf numk = 91 Then
                lc = "Ninety One Lac "
            ElseIf numk = 92 Then
                lc = "Ninety Two Lac "
            ElseIf numk = 93 Then
                lc = "Ninety Three Lac "
            ElseIf numk = 94 Then
                lc = "Ninety Four Lac "
            ElseIf numk = 95 Then
                lc = "Ninety Five Lac "
            ElseIf numk = 96 Then
                lc = "Ninety Six Lac "
            ElseIf numk = 97 Then
                lc = "Ninety Seven Lac "
            ElseIf numk = 98 Then
                lc = "Ninety Eight Lac "
            ElseIf numk = 99 Then
                lc = "Ninety Nine Lac "
            ElseIf numk = 100 Then
                ' Exactly 100 lakhs gets its own text, so no Lac word follows the crore.
                lc = "One Crore "
            ElseIf numk > 100 Then
                ' Example numk 1234: 1234 \ 100 is 12, giving "TWELVE Crore ", and 1234 Mod 100 is
                ' 34, adding "THIRTY FOUR Lac ". Trim strips the spaces NUMBERTOWORD can leave at
                ' either end of its result.
                lc = Trim(NUMBERTOWORD(numk \ 100)) & " Crore "
                ' When the lakh remainder is zero, as for numk 1200, lc ends after Crore with no
                ' Lac word.
                If numk Mod 100 <> 0 Then
                    lc = lc & Trim(NUMBERTOWORD(numk Mod 100)) & " Lac "
                End If
            End If
        Else
            ' Five digits or fewer: the whole amount is the part NUMBERTOWORD words, and lc stays
            ' Nothing, which compares equal to an empty string below.
            numb = Val(NumVal)
        End If

        ' An amount with no lakh part that is exactly a whole hundred from 100 to 900 gets fixed
        ' text. It skips NUMBERTOWORD and the word RUPEES.
        If lc <> "" Then
            ' lc ends in a space, so it joins straight onto the words for the last five digits.
            InWords = lc & NUMBERTOWORD(numb) & " RUPEES ONLY."
        ElseIf numb = 100 Then
            InWords = "ONE HUNDRED ONLY"
        ElseIf numb = 200 Then
            InWords = "TWO HUNDRED ONLY"
        ElseIf numb = 300 Then
            InWords = "THREE HUNDRED ONLY"
        ElseIf numb = 400 Then
            InWords = "FOUR HUNDRED ONLY"
        ElseIf numb = 500 Then
            InWords = "FIVE HUNDRED ONLY"
        ElseIf numb = 600 Then
            InWords = "SIX HUNDRED ONLY"
        ElseIf numb = 700 Then
            InWords = "SEVEN HUNDRED ONLY"
        ElseIf numb = 800 Then
            InWords = "EIGHT HUNDRED ONLY"
        ElseIf numb = 900 Then
            InWords = "NINE HUNDRED ONLY"
        Else
            ' With no lakh part lc is empty, so only the last five digits are worded.
            InWords = lc & NUMBERTOWORD(numb) & " RUPEES ONLY."
        End If
        ' The lakh words are in mixed case, so upper-casing here matches them to NUMBERTOWORD's
        ' capitals. For 123456789 the result is TWELVE CRORE THIRTY FOUR LAC FIFTY SIX THOUSAND
        ' SEVEN HUNDRED EIGHTY NINE RUPEES ONLY.
        InWords = UCase(InWords)
    End Sub

    ''' <summary>
    ''' Words a whole number in three steps: an optional thousands part from the digits above the
    ''' last three, then the hundreds digit, then the last two digits. Words come from FIRSTB and
    ''' SECB joined with single spaces. The result can begin or end with a space, which is why the
    ''' lakh code in NumToWord trims it.
    ''' </summary>
    Public Function NUMBERTOWORD(ByVal STRNUM1 As Long) As String

        ' All four are Double, and Int drops the fraction after each division. d0 keeps the input
        ' while d000 is reused for each step.
        Dim d0, d00, d000, temp As Double
        ' FIRSTB(n - 1) holds the word for n, for n from 1 to 20.
        Dim FIRSTB(20) As String
        ' SECB(n) holds the word for n tens, for n from 1 to 9. Index 0 is left unset.
        Dim SECB(10) As String
        Dim ONETOTHOUS As String

        FIRSTB(0) = "ONE"
        FIRSTB(1) = "TWO"
        FIRSTB(2) = "THREE"
        FIRSTB(3) = "FOUR"
        FIRSTB(4) = "FIVE"
        FIRSTB(5) = "SIX"
        FIRSTB(6) = "SEVEN"
        FIRSTB(7) = "EIGHT"
        FIRSTB(8) = "NINE"
        FIRSTB(9) = "TEN"
        FIRSTB(10) = "ELEVEN"
        FIRSTB(11) = "TWELVE"
        FIRSTB(12) = "THIRTEEN"
        FIRSTB(13) = "FOURTEEN"
        FIRSTB(14) = "FIFTEEN"
        FIRSTB(15) = "SIXTEEN"
        FIRSTB(16) = "SEVENTEEN"
        FIRSTB(17) = "EIGHTEEN"
        FIRSTB(18) = "NINETEEN"
        FIRSTB(19) = "TWENTY"

        SECB(1) = "TEN"
        SECB(2) = "TWENTY"
        SECB(3) = "THIRTY"
        SECB(4) = "FORTY"
        SECB(5) = "FIFTY"
        SECB(6) = "SIXTY"
        SECB(7) = "SEVENTY"
        SECB(8) = "EIGHTY"
        SECB(9) = "NINETY"

        d0 = STRNUM1

        ' Up to three characters means no thousands part, so the whole number goes straight to the
        ' hundreds step.
        If Len(CStr(STRNUM1)) >= 1 And Len(CStr(STRNUM1)) <= 3 Then
            d000 = d0
        Else
            ' The digits above the last three give the thousand count, 56 for 56789.
            d000 = Int(d0 / 1000)
            If d000 = 0 Then
                d000 = Int(d0 / 100)
            End If
            ' Counts of 1 to 20 have a single word in FIRSTB.
            If d000 < 21 Then
                ONETOTHOUS = FIRSTB(d000 - 1)

            Else
                ' For a two-digit count from 21 up, its second character is the units digit, 6 for
                ' 56, and dividing by 10 gives the tens digit, 5, for SECB. A units digit of zero
                ' adds no word, so 40 gives FORTY.
                temp = Mid(d000, 2, 1)
                d000 = Int(d000 / 10)
                ONETOTHOUS = SECB(d000)
                d000 = d000 Mod 10
                If temp <> 0 Then
                    ONETOTHOUS = ONETOTHOUS & " " & FIRSTB(temp - 1)
                End If
            End If
            ONETOTHOUS = ONETOTHOUS & " THOUSAND"
            ' The remaining three digits, 789 for 56789, go on to the hundreds step.
            d000 = d0 Mod 1000
        End If

        ' The hundreds digit, 7 for 789, adds SEVEN HUNDRED. A zero digit adds nothing.
        d000 = Int(d000 / 100)
        If d000 <> 0 Then
            ONETOTHOUS = ONETOTHOUS & " " & FIRSTB(d000 - 1) & " HUNDRED"
        End If

        ' The last two digits are always taken from the original number. Values 1 to 20 use one
        ' FIRSTB word. Any other value, 21 to 99 or 0, is split into a tens word and a units word,
        ' so 89 gives EIGHTY NINE.
        d000 = d0 Mod 100
        If d000 < 21 And d000 <> 0 Then
            ONETOTHOUS = Trim(ONETOTHOUS) & " " & FIRSTB(d000 - 1)
        Else
            d00 = Int(d000 / 10)
            ONETOTHOUS = ONETOTHOUS & " " & SECB(d00)
            d000 = d000 Mod 10
            If d000 <> 0 Then
                ONETOTHOUS = ONETOTHOUS & " " & FIRSTB(d000 - 1)
            End If
        End If
        ' Assigning to the function name sets the value returned.
        NUMBERTOWORD = ONETOTHOUS
    End Function

End Module
