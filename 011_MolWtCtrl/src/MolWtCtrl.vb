''' <summary>
''' Reads a molecular formula typed in any case, writes it back with its element symbols
''' capitalised and computes its molecular weight and its elemental make-up. Letters that read
''' both as one element and as two atoms (Co or C + O) are read as the pair's setting says
''' (m_co etc.: 1 = two atoms, 2 = one element) and are reported through MFAmbiguity.
''' </summary>
Public Class MolWtCtrl

    ''' <summary>
    ''' Standard atomic weights (g/mol) of elements 1 to 103, with D and T. For elements with no
    ''' stable isotope the mass number of the longest-lived isotope is given.
    ''' </summary>
    Private Const ElementTable As String =
        "H 1.008 He 4.0026 Li 6.94 Be 9.0122 B 10.81 C 12.011 N 14.007 O 15.999 F 18.998 Ne 20.18 " &
        "Na 22.99 Mg 24.305 Al 26.982 Si 28.085 P 30.974 S 32.06 Cl 35.45 Ar 39.948 K 39.098 Ca 40.078 " &
        "Sc 44.956 Ti 47.867 V 50.942 Cr 51.996 Mn 54.938 Fe 55.845 Co 58.933 Ni 58.693 Cu 63.546 Zn 65.38 " &
        "Ga 69.723 Ge 72.63 As 74.922 Se 78.971 Br 79.904 Kr 83.798 Rb 85.468 Sr 87.62 Y 88.906 Zr 91.224 " &
        "Nb 92.906 Mo 95.95 Tc 98 Ru 101.07 Rh 102.91 Pd 106.42 Ag 107.87 Cd 112.41 In 114.82 Sn 118.71 " &
        "Sb 121.76 Te 127.6 I 126.9 Xe 131.29 Cs 132.91 Ba 137.33 La 138.91 Ce 140.12 Pr 140.91 Nd 144.24 " &
        "Pm 145 Sm 150.36 Eu 151.96 Gd 157.25 Tb 158.93 Dy 162.5 Ho 164.93 Er 167.26 Tm 168.93 Yb 173.05 " &
        "Lu 174.97 Hf 178.49 Ta 180.95 W 183.84 Re 186.21 Os 190.23 Ir 192.22 Pt 195.08 Au 196.97 Hg 200.59 " &
        "Tl 204.38 Pb 207.2 Bi 208.98 Po 209 At 210 Rn 222 Fr 223 Ra 226 Ac 227 Th 232.04 " &
        "Pa 231.04 U 238.03 Np 237 Pu 244 Am 243 Cm 247 Bk 247 Cf 251 Es 252 Fm 257 " &
        "Md 258 No 259 Lr 266 D 2.0141 T 3.016"

    ''' <summary>
    ''' Every pair whose two letters are an element and also two one-letter symbols, with its
    ''' default reading (1 = two atoms, 2 = one element).
    ''' </summary>
    Friend Const DefaultPairs As String =
        "hf1 ho1 pt2 pd2 co1 bi2 pu2 bk1 cd1 po1 pb2 yb2 cu2 cf1 cs2 ni1 " &
        "si2 sn2 sb2 sc1 dy2 nd1 nb1 no1 th1 np1 ti2 tc1 tb1 os1 in1"

    Private Shared ReadOnly Elements As Dictionary(Of String, KeyValuePair(Of String, Double)) = ReadElementTable()

    ' How each ambiguous pair is read: 1 = two atoms, 2 = one element.
    Public m_hf, m_ho, m_pt, m_pd, m_co, m_bi, m_pu, m_bk, m_cd, m_po, m_pb, m_yb, m_cu, m_cf, m_cs, m_ni As Short
    Public m_si, m_sn, m_sb, m_sc, m_dy, m_nd, m_nb, m_no, m_th, m_np, m_ti, m_tc, m_tb, m_os, m_in As Short

    Private m_MolecularFormula As String = ""
    Private m_MolecularWeight As Double
    Private m_MFAmbiguity As Boolean
    Private m_AAInterpretationString As String = ""
    Private m_Atom As String() = New String() {}
    Private m_AtomSubscript As Integer() = New Integer() {}
    Private m_AtomWtPercent As Single() = New Single() {}
    Private m_UseDefaultAAPairs As Boolean

    Public Sub New()
        SetDefaultPairs()
    End Sub

    Private Shared Function ReadElementTable() As Dictionary(Of String, KeyValuePair(Of String, Double))
        Dim Table As New Dictionary(Of String, KeyValuePair(Of String, Double))
        Dim Parts As String() = ElementTable.Split(" "c)
        For i As Integer = 0 To Parts.Length - 2 Step 2
            Table(Parts(i).ToLower) = New KeyValuePair(Of String, Double)(Parts(i), Double.Parse(Parts(i + 1), Globalization.CultureInfo.InvariantCulture))
        Next
        Return Table
    End Function

    Friend Sub SetDefaultPairs()
        For Each Pair As String In DefaultPairs.Split(" "c)
            PairSetting(Pair.Substring(0, 2)) = CShort(Pair.Substring(2))
        Next
    End Sub

    ''' <summary>
    ''' The m_ field of a pair, by the pair's two lower-case letters.
    ''' </summary>
    Friend Property PairSetting(ByVal Pair As String) As Short
        Get
            Return CShort(GetType(MolWtCtrl).GetField("m_" & Pair).GetValue(Me))
        End Get
        Set(ByVal Value As Short)
            GetType(MolWtCtrl).GetField("m_" & Pair).SetValue(Me, Value)
        End Set
    End Property

    Friend Shared Function IsAmbiguousPair(ByVal Pair As String) As Boolean
        Return Elements.ContainsKey(Pair) AndAlso Elements.ContainsKey(Pair.Substring(0, 1)) AndAlso Elements.ContainsKey(Pair.Substring(1, 1))
    End Function

    Friend Shared Function Symbol(ByVal Key As String) As String
        Return Elements(Key).Key
    End Function

    ''' <summary>
    ''' Set: the formula as typed. Get: the formula with its element symbols capitalised, or the
    ''' typed text when it cannot be read.
    ''' </summary>
    Public Property MolecularFormula() As String
        Get
            Return m_MolecularFormula
        End Get
        Set(ByVal Value As String)
            ReadFormula(Value)
        End Set
    End Property

    ''' <summary>
    ''' 0 for a blank formula, 0.1 for one that cannot be read, else the weight in g/mol.
    ''' </summary>
    Public ReadOnly Property MolecularWeight() As Double
        Get
            Return m_MolecularWeight
        End Get
    End Property

    Public ReadOnly Property MFAmbiguity() As Boolean
        Get
            Return m_MFAmbiguity
        End Get
    End Property

    ''' <summary>
    ''' One line per ambiguous pair of the last formula, telling how it was read.
    ''' </summary>
    Public ReadOnly Property AAInterpretationString() As String
        Get
            Return m_AAInterpretationString
        End Get
    End Property

    Public ReadOnly Property NoOfAtoms() As Integer
        Get
            Return m_Atom.Length
        End Get
    End Property

    Public ReadOnly Property Atom() As String()
        Get
            Return m_Atom
        End Get
    End Property

    Public ReadOnly Property AtomSubscript() As Integer()
        Get
            Return m_AtomSubscript
        End Get
    End Property

    Public ReadOnly Property AtomWtPercent() As Single()
        Get
            Return m_AtomWtPercent
        End Get
    End Property

    ''' <summary>
    ''' When True, ShowAAForm opens with every pair at its default reading.
    ''' </summary>
    Public Property UseDefaultAAPairs() As Boolean
        Get
            Return m_UseDefaultAAPairs
        End Get
        Set(ByVal Value As Boolean)
            m_UseDefaultAAPairs = Value
        End Set
    End Property

    ''' <summary>
    ''' Shows the Ambiguous Atoms form, where the reading of each pair is chosen.
    ''' </summary>
    Public Sub ShowAAForm()
        Using Form As New AAForm(Me, m_UseDefaultAAPairs)
            Form.ShowDialog()
        End Using
    End Sub

    Private Sub ReadFormula(ByVal Typed As String)
        m_MolecularFormula = If(Typed, "")
        m_MolecularWeight = 0
        m_MFAmbiguity = False
        m_AAInterpretationString = ""
        m_Atom = New String() {}
        m_AtomSubscript = New Integer() {}
        m_AtomWtPercent = New Single() {}

        Dim Text As String = String.Concat(m_MolecularFormula.Where(Function(c) Not Char.IsWhiteSpace(c)))
        If Text = "" Then
            m_MolecularFormula = ""
            Exit Sub
        End If

        Dim Order As New List(Of String)                                ' element keys in order of first appearance
        Dim Groups As New Stack(Of Dictionary(Of String, Integer))      ' counts per open parenthesis
        Dim Pairs As New List(Of String)
        Dim Written As New Text.StringBuilder
        Groups.Push(New Dictionary(Of String, Integer))
        Dim i As Integer = 0

        Do While i < Text.Length
            Dim c As Char = Text.Chars(i)
            If Char.IsLetter(c) Then
                Dim RunEnd As Integer = i
                Do While RunEnd < Text.Length AndAlso Char.IsLetter(Text.Chars(RunEnd))
                    RunEnd += 1
                Loop
                Dim Keys As List(Of String) = Segment(Text.Substring(i, RunEnd - i).ToLower, 0)
                If Keys Is Nothing Then GoTo Unreadable
                i = RunEnd
                Dim Count As Integer = ReadNumber(Text, i)
                For k As Integer = 0 To Keys.Count - 1
                    If Keys(k).Contains(":") Then
                        Dim Pair As String = Keys(k).Substring(0, 2)
                        Keys(k) = Keys(k).Substring(3)
                        If Not Pairs.Contains(Pair) Then Pairs.Add(Pair)
                    End If
                Next
                For k As Integer = 0 To Keys.Count - 1
                    Written.Append(Symbol(Keys(k)))
                    AddAtoms(Groups.Peek, Order, Keys(k), If(k = Keys.Count - 1, Count, 1))
                Next
                Written.Append(Text, RunEnd, i - RunEnd)
            ElseIf c = "("c Or c = "["c Or c = "{"c Then
                Groups.Push(New Dictionary(Of String, Integer))
                Written.Append(c)
                i += 1
            ElseIf c = ")"c Or c = "]"c Or c = "}"c Then
                If Groups.Count = 1 Then GoTo Unreadable
                Dim Group As Dictionary(Of String, Integer) = Groups.Pop
                Dim Start As Integer = i + 1
                i = Start
                Dim Count As Integer = ReadNumber(Text, i)
                Written.Append(Text, Start - 1, i - Start + 1)
                For Each Entry As KeyValuePair(Of String, Integer) In Group
                    AddAtoms(Groups.Peek, Order, Entry.Key, Entry.Value * Count)
                Next
            Else
                GoTo Unreadable
            End If
        Loop
        If Groups.Count <> 1 Or Order.Count = 0 Then GoTo Unreadable

        Dim Counts As Dictionary(Of String, Integer) = Groups.Peek
        Dim Total As Double = 0
        For Each Key As String In Order
            Total += Counts(Key) * Elements(Key).Value
        Next
        If Total <= 0 Then GoTo Unreadable

        m_Atom = Order.Select(Function(k) Symbol(k)).ToArray
        m_AtomSubscript = Order.Select(Function(k) Counts(k)).ToArray
        m_AtomWtPercent = Order.Select(Function(k) CSng(Counts(k) * Elements(k).Value / Total * 100)).ToArray
        m_MolecularWeight = Math.Round(Total, 4)
        m_MolecularFormula = Written.ToString
        m_MFAmbiguity = Pairs.Count > 0
        For Each Pair As String In Pairs
            Dim Apart As String = Symbol(Pair.Substring(0, 1)) & " + " & Symbol(Pair.Substring(1, 1))
            If PairSetting(Pair) = 1 Then
                m_AAInterpretationString &= Pair.ToUpper & " is read as " & Apart & ", not " & Symbol(Pair) & "." & vbCrLf
            Else
                m_AAInterpretationString &= Symbol(Pair) & " is read as " & Symbol(Pair) & ", not " & Apart & "." & vbCrLf
            End If
        Next
        Exit Sub

Unreadable:
        m_MolecularFormula = Text
        m_MolecularWeight = 0.1
        m_Atom = New String() {}
        m_AtomSubscript = New Integer() {}
        m_AtomWtPercent = New Single() {}
    End Sub

    ''' <summary>
    ''' Reads the digits at Pos (moving Pos past them); 1 when there are none.
    ''' </summary>
    Private Shared Function ReadNumber(ByVal Text As String, ByRef Pos As Integer) As Integer
        Dim Start As Integer = Pos
        Do While Pos < Text.Length AndAlso Char.IsDigit(Text.Chars(Pos))
            Pos += 1
        Loop
        If Pos = Start Then Return 1
        Return CInt(Text.Substring(Start, Pos - Start))
    End Function

    Private Shared Sub AddAtoms(ByVal Counts As Dictionary(Of String, Integer), ByVal Order As List(Of String), ByVal Key As String, ByVal Count As Integer)
        If Not Order.Contains(Key) Then Order.Add(Key)
        If Counts.ContainsKey(Key) Then Counts(Key) += Count Else Counts(Key) = Count
    End Sub

    ''' <summary>
    ''' Splits a run of lower-case letters into element keys from Pos on, or returns Nothing when
    ''' it cannot be split. At a pair that reads both ways the pair's setting is tried first; when
    ''' the other reading would also do, the first key of the reading taken is marked "pair:key".
    ''' </summary>
    Private Function Segment(ByVal Run As String, ByVal Pos As Integer) As List(Of String)
        If Pos = Run.Length Then Return New List(Of String)
        Dim One As String = Run.Substring(Pos, 1)
        Dim Two As String = If(Pos + 1 < Run.Length, Run.Substring(Pos, 2), "")
        Dim Choices As New List(Of String)
        If Elements.ContainsKey(Two) Then Choices.Add(Two)
        If Elements.ContainsKey(One) Then
            If IsAmbiguousPair(Two) AndAlso PairSetting(Two) = 1 Then Choices.Insert(0, One) Else Choices.Add(One)
        End If
        For Each Choice As String In Choices
            Dim Rest As List(Of String) = Segment(Run, Pos + Choice.Length)
            If Rest IsNot Nothing Then
                Dim Other As String = If(Choice = One, Two, One)
                If Choices.Count = 2 AndAlso IsAmbiguousPair(Two) AndAlso Segment(Run, Pos + Other.Length) IsNot Nothing Then
                    Choice = Two & ":" & Choice
                End If
                Rest.Insert(0, Choice)
                Return Rest
            End If
        Next
        Return Nothing
    End Function

End Class
