''' <summary>
''' Reorders chemical names for sorting by moving leading prefixes behind the rest of the name.
''' </summary>
Public Class StringRoutinesClass

    Private PrefixStartInt As Int32
    Private PrefixEndInt As Int32
    Private PrefixStr As String

    ''' <summary>
    ''' Skips each accepted prefix ending in "-", then moves all text before the first unaccepted
    ''' part to the end after ", ". For example, "2-Butanol" gives "Butanol, 2-" and "tert-Butanol"
    ''' gives "Butanol, tert-".
    ''' </summary>
    Public Function GetAlphaName(ByVal TempReagentName As String) As String

        Dim CharacterString As String
        Dim TempString As String = Nothing
        Dim ParenDetectedInt As Int32 = 0
        Dim pref As String

        Dim PrefixStartInt1 As Int32 = 1

        ' Nothing, empty or all-blank names come back as given.
        If Trim(TempReagentName) = "" Then GetAlphaName = TempReagentName : Exit Function

        CharacterString = CStr(TempReagentName.Chars(0))

        Do

            ' Check for leading numerics 
            If Asc(CharacterString) >= 49 And Asc(CharacterString) <= 57 Then
                ' Only 1 to 9 start this branch; a leading 0 goes through the word branch. The
                ' locant up to the first "-" is skipped before GetPrefix looks for a second
                ' prefix. With no "-", it stays where it is, so a name that starts with a digit
                ' comes back trimmed but not reordered.
                If InStr(PrefixStartInt1, TempReagentName, "-") > 0 Then PrefixStartInt1 = InStr(PrefixStartInt1, TempReagentName, "-") + 1

                'Call GetPrefix to get any text before the subsequent "-" ie, ", n,N,..-"
                pref = GetPrefix(TempReagentName, PrefixStartInt1, ParenDetectedInt)
                ' "0" is GetPrefix's answer for "no prefix here", so everything before
                ' PrefixStartInt1 is the prefix to move.
                If pref = "0" Then

                    pref = TempReagentName.Substring(0, PrefixStartInt1 - 1)
                    'if pref is blank then there is only a number at the start of the 
                    '   name or its part of a suffix 
                    If Trim(pref) = "" Then TempString = TempReagentName.Trim : Exit Do
                    CheckForParen(TempReagentName, PrefixStartInt1, pref)
                    ' PrefixStartInt1 is 1-based, hence the -1 for Substring.
                    TempString = (TempReagentName.Substring(PrefixStartInt1 - 1) & ", " & pref).Trim
                    Exit Do
                End If

                CharacterString = TempReagentName.Substring(ParenDetectedInt + 1, 1)
                CharacterString = TempReagentName.Substring(ParenDetectedInt + 1, 1)
                ' ParenDetectedInt holds GetPrefix's PrefixEnd, the 1-based position of the last
                ' prefix character, so +2 skips the "-". For "tert-Butanol", 4 becomes 6, at "B".
                PrefixStartInt1 = ParenDetectedInt + 2
            Else

                'Call GetPrefix to get any text before the subsequent "-" ie, ", n,N,..-"
                pref = GetPrefix(TempReagentName, PrefixStartInt1, ParenDetectedInt)
                If pref = "0" Then
                    pref = TempReagentName.Substring(0, PrefixStartInt1 - 1)
                    ' And binds tighter than Or. When nothing is accepted at the first position,
                    ' pref is empty, so the name returns trimmed and unchanged.
                    If PrefixStartInt1 = 1 And ParenDetectedInt = -1 Or pref.Trim() = "" Then
                        'if pref is blank then there is only a number at the start of the 
                        '   name or its part of a suffix 
                        TempString = TempReagentName.Trim
                        Exit Do
                    End If
                    CheckForParen(TempReagentName, PrefixStartInt1, pref)

                    TempString = (TempReagentName.Substring(PrefixStartInt1 - 1) & ", " & pref).Trim
                    Exit Do
                End If

                CharacterString = TempReagentName.Substring(ParenDetectedInt + 1, 1)
                PrefixStartInt1 = ParenDetectedInt + 2

                If CharacterString = "" Then Exit Do

            End If
        Loop
        PrefixStartInt = PrefixStartInt1
        PrefixEndInt = ParenDetectedInt
        PrefixStr = pref
        GetAlphaName = TempString
    End Function

    ''' <summary>
    ''' Returns the text from PrefixStart to just before the next "-" when it passes the checks
    ''' below, or "0" when it does not. PrefixEnd receives the 1-based position of that text's last
    ''' character, or -1 when no "-" follows.
    ''' </summary>
    Private Function GetPrefix(ByVal TempReagentName As String, ByRef PrefixStart As Int32, ByRef PrefixEnd As Int32) As String

        '   This routine gets the prefix found before the first "-" in the string passed and returns the
        ' information to the calling routine.

        '	This routine detects if there are spaces before the prefix info.
        ' 	This routine has to determine if a prefix is indeed present in 
        '       a string. To make this determination it must check for Midfix Separators.
        Dim CommaInt, ParenPosition, SpaceInt As Int32

        PrefixEnd = InStr(PrefixStart, TempReagentName, "-") - 1

        SpaceInt = InStr(PrefixStart, TempReagentName, " ")

        ' If a space character is detected then get out, this is not a prefix.
        If SpaceInt < PrefixEnd And SpaceInt > 1 Or PrefixEnd = -1 Then
            GetPrefix = "0"
            Exit Function
        End If
        Dim PrefixTemp As String = Mid(TempReagentName, PrefixStart, (PrefixEnd - PrefixStart + 1))

        'Check for ", "
        CommaInt = InStr(1, PrefixTemp, ",")
        ' Any comma, as in a locant list like "1,2", accepts the text as a prefix.
        If CommaInt > 0 Then
        Else
            ' Single characters such as "N" or "o" are accepted.
            If PrefixStart = PrefixEnd Then
                GoTo ReturnPrefix
            End If
            Dim Comma As String
            'test for 2 digit numbers
            If PrefixTemp.Length = 3 Or PrefixTemp.Length = 2 Then
                Comma = PrefixTemp.Substring(0, 1)
                If Comma = "(" Or Comma = "[" Or Comma = "{" Then
                    If PrefixTemp.Length = 2 Then GoTo ReturnPrefix
                    Comma = PrefixTemp.Substring(2, 1)
                    If Comma = ")" Or Comma = "]" Or Comma = "}" Then GoTo ReturnPrefix
                End If
            End If
            CommaInt = InStr(1, PrefixTemp, "+")
            If CommaInt < 1 Then CommaInt = InStr(1, PrefixTemp, "-")
            If CommaInt > 0 Then
                GoTo ReturnPrefix
            End If
            ParenPosition = 0
            Dim ParenStr As String = Nothing
            ' One opening bracket is removed for the word checks below and put back before the
            ' bracketed checks; ParenPosition = -1 marks that.
            If CStr(PrefixTemp.Chars(0)) = "(" Or _
            CStr(PrefixTemp.Chars(0)) = "[" Or _
            CStr(PrefixTemp.Chars(0)) = "{" Then
                ParenStr = CStr(PrefixTemp.Chars(0))
                PrefixTemp = PrefixTemp.Substring(1)
                ParenPosition = -1
            End If

            If PrefixTemp = "sec" Or PrefixTemp = "secondary" Then
                GoTo ReturnPrefix
            End If

            If PrefixTemp = "tert" Or PrefixTemp = "tertiary" Then
                GoTo ReturnPrefix
            End If

            If PrefixTemp = "iso" Then
                GoTo ReturnPrefix
            End If

            If PrefixTemp = "neo" Or PrefixTemp = "normal" Then
                GoTo ReturnPrefix
            End If

            If PrefixTemp = "ortho" Or PrefixTemp = "meta" Or _
                PrefixTemp = "para" Or PrefixTemp = "ipso" Then
                GoTo ReturnPrefix
            End If

            If PrefixTemp = "cis" Or PrefixTemp = "trans" Then
                GoTo ReturnPrefix
            End If

            If PrefixTemp = "alpha" Or PrefixTemp = "beta" Or PrefixTemp = "gamma" Then
                GoTo ReturnPrefix
            End If

            If PrefixTemp = "delta" Or PrefixTemp = "epsilon" Or PrefixTemp = "omega" Then
                GoTo ReturnPrefix
            End If

            If PrefixTemp = "dl" Or PrefixTemp = "DL" Or PrefixTemp = "rs" Or PrefixTemp = "RS" Then
                GoTo ReturnPrefix
            End If

            If PrefixTemp = "r/s" Or PrefixTemp = "R/S" Then
                GoTo ReturnPrefix
            End If

            If PrefixTemp = "d/l" Or PrefixTemp = "D/L" Then
                GoTo ReturnPrefix
            End If

            If ParenPosition = -1 Then PrefixTemp = ParenStr & PrefixTemp
            If PrefixTemp = "(r/s)" Or PrefixTemp = "(R/S)" Then
                GoTo ReturnPrefix
            End If
            If PrefixTemp = "(rs)" Or PrefixTemp = "(RS)" Then
                GoTo ReturnPrefix
            End If
            If PrefixTemp = "(d/l)" Or PrefixTemp = "(D/L)" Then
                GoTo ReturnPrefix
            End If
            If PrefixTemp = "(dl)" Or PrefixTemp = "(DL)" Then
                GoTo ReturnPrefix
            End If
            If PrefixTemp = "(d)" Or PrefixTemp = "(D)" Then
                GoTo ReturnPrefix
            End If
            If PrefixTemp = "(l)" Or PrefixTemp = "(L)" Then
                GoTo ReturnPrefix
            End If
            ' Anything not matched above is not a prefix, which stops the scan in GetAlphaName.
            ParenPosition = 0
            GetPrefix = "0"
            Exit Function
        End If

ReturnPrefix:
        GetPrefix = PrefixTemp
        Exit Function

    End Function

    ''' <summary>
    ''' Moves PrefixStart past opening brackets that follow the prefix and widens Prefix to include
    ''' them. So "2-(" is moved as a whole, and the rest starts inside the bracket.
    ''' </summary>
    Private Sub CheckForParen(ByVal TempReagentName As String, ByRef PrefixStart As Int32, ByRef Prefix As String)
        Do
            If TempReagentName.Substring(PrefixStart - 1, 1) = "(" Then
                PrefixStart += 1
                Prefix = TempReagentName.Substring(0, PrefixStart - 1)
            ElseIf TempReagentName.Substring(PrefixStart - 1, 1) = "[" Then
                PrefixStart += 1
                Prefix = TempReagentName.Substring(0, PrefixStart - 1)
            ElseIf TempReagentName.Substring(PrefixStart - 1, 1) = "{" Then
                PrefixStart += 1
                Prefix = TempReagentName.Substring(0, PrefixStart - 1)
            Else
                Exit Do
            End If
        Loop
    End Sub

End Class
