' Stand-in for the WSpell spell-checker ActiveX (AxWSPELLLib.AxWSpell), which can't be had here:
' a Control with the members the program calls. Start checks the text of the control whose handle
' is in TextControlHWnd against the Hunspell dictionary of the Debian package hunspell-en-us
' (/usr/share/hunspell/en_US.dic and .aff), read by the NuGet package WeCantSpell.Hunspell, and
' offers each unknown word for change or skip. The user dictionary is a plain word file, one word
' a line.
Imports System.Text.RegularExpressions
Imports WeCantSpell.Hunspell

''' <summary>
''' Spell-checks the text of the control whose handle is in TextControlHWnd, as a plain WinForms
''' Control rather than an AxHost-derived ActiveX wrapper like the class it imitates. Start finds
''' words with WordPattern and skips those that IsIgnored or IsKnown accepts. For each remaining
''' word, or doubled word, it shows SpellCheckDialog, or under AutoCorrect takes a lone suggestion.
''' Each change is written back into the control, and shift carries the change in length so that
''' later match positions, taken from the unchanged text, still land right. Checks and suggestions
''' come from a Hunspell dictionary that is read on first use through WeCantSpell.Hunspell and
''' shared by all instances. A user word file adds to it; ReadUserWords reads that file, and
''' SaveUserWords rewrites it in full, sorted.
''' </summary>
Public Class AxWSpell
    Inherits Control

    Public Const DictionaryFile As String = "/usr/share/hunspell/en_US.dic"
    Public Shared ReadOnly UserDictionaryFile As String = Path.Combine( _
        Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData), "WSpell", "UserDictionary.txt")

    Private Shared m_Dictionary As WordList

    Public Property TextControlHWnd As Integer

    Public Property IgnoreCapitalizedWords As Boolean
    Public Property IgnoreAllCapsWords As Boolean = True
    Public Property IgnoreWordsWithDigits As Boolean = True
    Public Property IgnoreMixedCaseWords As Boolean
    Public Property IgnoreDomainNames As Boolean = True
    Public Property CatchDoubledWords As Boolean = True
    Public Property CaseSensitive As Boolean = True
    ' Changes a word without asking when the dictionary offers exactly one suggestion for it.
    Public Property AutoCorrect As Boolean
    ' Suggestions that sound like the word (same Soundex code).
    Public Property PhoneticSuggestions As Boolean
    ' Suggestions within two typing slips (insert, delete, change a letter) of the word.
    Public Property TypographicalSuggestions As Boolean = True
    ' Suggestions that split the word in two ("thecat" -> "the cat").
    Public Property SuggestSplitWords As Boolean = True

    ' Words: letters and digits, joined by apostrophes, hyphens, dots, @, / or :.
    Private Shared ReadOnly WordPattern As New Regex("[\p{L}\p{N}_]+(?:['’.@/:\-][\p{L}\p{N}_]+)*")

    Private Shared Function Dictionary() As WordList
        If m_Dictionary Is Nothing Then m_Dictionary = WordList.CreateFromFiles(DictionaryFile)
        Return m_Dictionary
    End Function

    ''' <summary>Checks the text of the control whose handle is in TextControlHWnd.</summary>
    Public Sub Start()
        Dim target As Control = Control.FromHandle(New IntPtr(TextControlHWnd))
        If target Is Nothing Then Exit Sub
        Dim box As TextBoxBase = TryCast(target, TextBoxBase)
        Dim text As String = target.Text
        Dim userWords As HashSet(Of String) = ReadUserWords()
        Dim shift As Integer = 0      ' how far the changes so far have moved the rest of the text
        Dim previous As Match = Nothing

        For Each m As Match In WordPattern.Matches(text)
            Dim word As String = m.Value
            Dim start As Integer = m.Index
            Dim length As Integer = m.Length
            Dim problem As String = Nothing
            Dim suggestions As New List(Of String)

            If CatchDoubledWords AndAlso previous IsNot Nothing AndAlso _
               String.Equals(previous.Value, word, StringComparison.OrdinalIgnoreCase) AndAlso _
               text.Substring(previous.Index + previous.Length, start - previous.Index - previous.Length).Trim() = "" Then
                ' A doubled word: the offer is to delete it with the space before it.
                problem = "Doubled word:"
                start = previous.Index + previous.Length
                length = m.Index + m.Length - start
                suggestions.Add("")
            ElseIf Not IsIgnored(word) AndAlso Not IsKnown(word, userWords) Then
                problem = "Not in dictionary:"
                suggestions = SuggestionsFor(word)
            End If
            previous = m
            If problem Is Nothing Then Continue For

            Dim found As String = text.Substring(start, length)
            Dim replacement As String
            If AutoCorrect AndAlso problem <> "Doubled word:" AndAlso suggestions.Count = 1 Then
                replacement = suggestions(0)
            Else
                If box IsNot Nothing Then box.Select(start + shift, length)
                Using dialog As New SpellCheckDialog(problem, found.Trim(), suggestions)
                    Select Case dialog.ShowDialog(target.FindForm())
                        Case DialogResult.Yes            ' Change
                            replacement = dialog.ChangeTo
                        Case DialogResult.Retry          ' Add to the user dictionary
                            userWords.Add(word)
                            SaveUserWords(userWords)
                            Continue For
                        Case DialogResult.Cancel
                            Exit For
                        Case Else                        ' Skip
                            Continue For
                    End Select
                End Using
            End If

            If problem = "Doubled word:" AndAlso replacement <> "" Then replacement = found.Substring(0, found.Length - word.Length) & replacement
            If box IsNot Nothing Then
                box.Select(start + shift, length)
                box.SelectedText = replacement
            Else
                target.Text = target.Text.Substring(0, start + shift) & replacement & target.Text.Substring(start + shift + length)
            End If
            shift += replacement.Length - length
        Next
    End Sub

    Private Function IsIgnored(ByVal word As String) As Boolean
        Dim rest As String = word.Substring(1)
        Dim hasLetter As Boolean = word.Any(AddressOf Char.IsLetter)
        If word.All(Function(c) Char.IsDigit(c) OrElse Not Char.IsLetterOrDigit(c)) Then Return True
        If IgnoreWordsWithDigits AndAlso word.Any(AddressOf Char.IsDigit) Then Return True
        If IgnoreDomainNames AndAlso word.IndexOfAny(".@/:".ToCharArray()) >= 0 Then Return True
        If IgnoreAllCapsWords AndAlso hasLetter AndAlso word = word.ToUpperInvariant() Then Return True
        If IgnoreCapitalizedWords AndAlso Char.IsUpper(word(0)) AndAlso rest = rest.ToLowerInvariant() Then Return True
        If IgnoreMixedCaseWords AndAlso rest <> rest.ToLowerInvariant() AndAlso word <> word.ToUpperInvariant() Then Return True
        Return False
    End Function

    Private Function IsKnown(ByVal word As String, ByVal userWords As HashSet(Of String)) As Boolean
        If userWords.Contains(word) OrElse Dictionary().Check(word) Then Return True
        If CaseSensitive Then Return False
        Dim lower As String = word.ToLowerInvariant()
        Dim capital As String = Char.ToUpperInvariant(lower(0)) & lower.Substring(1)
        Return userWords.Any(Function(w) String.Equals(w, word, StringComparison.OrdinalIgnoreCase)) OrElse _
               Dictionary().Check(lower) OrElse Dictionary().Check(capital)
    End Function

    Private Function SuggestionsFor(ByVal word As String) As List(Of String)
        Dim result As New List(Of String)
        For Each s As String In Dictionary().Suggest(word)
            If s.Contains(" ") Then
                If SuggestSplitWords Then result.Add(s)
            ElseIf (TypographicalSuggestions AndAlso EditDistance(word.ToLowerInvariant(), s.ToLowerInvariant()) <= 2) OrElse _
                   (PhoneticSuggestions AndAlso Soundex(word) = Soundex(s)) Then
                result.Add(s)
            End If
        Next
        Return result
    End Function

    Private Shared Function EditDistance(ByVal a As String, ByVal b As String) As Integer
        Dim d(a.Length, b.Length) As Integer
        For i As Integer = 0 To a.Length : d(i, 0) = i : Next
        For j As Integer = 0 To b.Length : d(0, j) = j : Next
        For i As Integer = 1 To a.Length
            For j As Integer = 1 To b.Length
                d(i, j) = Math.Min(Math.Min(d(i - 1, j) + 1, d(i, j - 1) + 1), d(i - 1, j - 1) + If(a(i - 1) = b(j - 1), 0, 1))
            Next
        Next
        Return d(a.Length, b.Length)
    End Function

    Private Shared Function Soundex(ByVal word As String) As String
        Const Codes As String = "01230120022455012623010202"   ' a..z
        Dim letters As String = New String(word.ToLowerInvariant().Where(Function(c) c >= "a"c AndAlso c <= "z"c).ToArray())
        If letters = "" Then Return ""
        Dim code As String = Char.ToUpperInvariant(letters(0))
        Dim last As Char = Codes(AscW(letters(0)) - AscW("a"c))
        For Each c As Char In letters.Substring(1)
            Dim digit As Char = Codes(AscW(c) - AscW("a"c))
            If digit <> "0"c AndAlso digit <> last Then code &= digit
            If c <> "h"c AndAlso c <> "w"c Then last = digit
        Next
        Return (code & "000").Substring(0, 4)
    End Function

    Private Shared Function ReadUserWords() As HashSet(Of String)
        Dim words As New HashSet(Of String)
        If File.Exists(UserDictionaryFile) Then
            For Each line As String In File.ReadAllLines(UserDictionaryFile)
                If line.Trim() <> "" Then words.Add(line.Trim())
            Next
        End If
        Return words
    End Function

    Private Shared Sub SaveUserWords(ByVal words As IEnumerable(Of String))
        Directory.CreateDirectory(Path.GetDirectoryName(UserDictionaryFile))
        File.WriteAllLines(UserDictionaryFile, words.OrderBy(Function(w) w, StringComparer.OrdinalIgnoreCase).ToArray())
    End Sub

    ''' <summary>Shows the options as check boxes; OK keeps the changes.</summary>
    Public Sub ShowOptionsDialog()
        Dim names As String() = {"IgnoreCapitalizedWords", "IgnoreAllCapsWords", "IgnoreWordsWithDigits", _
            "IgnoreMixedCaseWords", "IgnoreDomainNames", "CatchDoubledWords", "CaseSensitive", "AutoCorrect", _
            "PhoneticSuggestions", "TypographicalSuggestions", "SuggestSplitWords"}
        Using form As New Form()
            form.Text = "Spelling Options"
            form.FormBorderStyle = FormBorderStyle.FixedDialog
            form.ClientSize = New Size(260, names.Length * 24 + 50)
            Dim boxes As New List(Of CheckBox)
            For i As Integer = 0 To names.Length - 1
                Dim check As New CheckBox()
                check.Text = Regex.Replace(names(i), "(?<=[a-z])(?=[A-Z])", " ")
                check.Checked = CBool(CallByName(Me, names(i), CallType.Get))
                check.SetBounds(12, 10 + i * 24, 240, 22)
                boxes.Add(check)
                form.Controls.Add(check)
            Next
            Dim ok As Button = AddButton(form, "OK", DialogResult.OK, 90, names.Length * 24 + 16)
            form.AcceptButton = ok
            form.CancelButton = AddButton(form, "Cancel", DialogResult.Cancel, 174, names.Length * 24 + 16)
            If form.ShowDialog() = DialogResult.OK Then
                For i As Integer = 0 To names.Length - 1
                    CallByName(Me, names(i), CallType.Let, boxes(i).Checked)
                Next
            End If
        End Using
    End Sub

    ''' <summary>Lists the user dictionary's words for adding and removing; Close saves them.</summary>
    Public Sub ShowUserDictionaryDialog()
        Using form As New Form()
            form.Text = "User Dictionary"
            form.FormBorderStyle = FormBorderStyle.FixedDialog
            form.ClientSize = New Size(300, 260)
            Dim entry As New TextBox()
            entry.SetBounds(12, 12, 190, 22)
            Dim list As New ListBox()
            list.SetBounds(12, 42, 190, 206)
            list.Items.AddRange(ReadUserWords().OrderBy(Function(w) w, StringComparer.OrdinalIgnoreCase).ToArray())
            form.Controls.Add(entry)
            form.Controls.Add(list)
            AddHandler AddButton(form, "Add", DialogResult.None, 212, 12).Click, _
                Sub()
                    If entry.Text.Trim() <> "" AndAlso Not list.Items.Contains(entry.Text.Trim()) Then list.Items.Add(entry.Text.Trim())
                    entry.Text = ""
                End Sub
            AddHandler AddButton(form, "Remove", DialogResult.None, 212, 42).Click, _
                Sub()
                    If list.SelectedIndex >= 0 Then list.Items.RemoveAt(list.SelectedIndex)
                End Sub
            form.CancelButton = AddButton(form, "Close", DialogResult.OK, 212, 226)
            form.ShowDialog()
            SaveUserWords(list.Items.Cast(Of String)())
        End Using
    End Sub

    Friend Shared Function AddButton(ByVal form As Form, ByVal text As String, ByVal result As DialogResult, ByVal x As Integer, ByVal y As Integer) As Button
        Dim button As New Button()
        button.Text = text
        button.DialogResult = result
        button.SetBounds(x, y, 76, 24)
        form.Controls.Add(button)
        Return button
    End Function

End Class
