' Shows fixed instruction text chosen by the tool type the caller picked, and closes when OK is
' clicked. The caller sets ToolType before showing the form. The Load handler reads the stored
' value once and chooses one of three texts: the missing-reaction text, the opening text, or a
' duplicate-record message built around the word Reactant or Product. It then puts the result in
' the label. The Check and Fix values of each problem kind share the same text.
Imports System.Windows.Forms

Public Class InstructionsForm
    ''' <summary>
    ''' Values come in Check and Fix pairs by problem kind, and each pair shows the same
    ''' instructions, so a new value needs a matching Case in the Load handler.
    ''' </summary>
    Public Enum Check_FixToolType
        CheckForMissingReactions
        CheckForDuplicateReactants
        CheckForDuplicateProducts
        FixForMissingReactions
        FixForDuplicateReactants
        FixForDuplicateProducts
        InitialProgramInstructions  'Initial instructions on opening the program
    End Enum
    ''' <summary>
    ''' Runs once as the form loads, so setting ToolType after that does not change the label. Both
    ''' text variables start empty and the flag starts False, so a value matched by no Case leaves
    ''' the label blank.
    ''' </summary>
    Private Sub InstructionsForm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim ShowDuplicateInstructions As Boolean
        Dim MissingReactantText As String = ""
        Dim DuplicateText As String = ""
        Select Case m_ToolType
            ' This is also the branch taken when ToolType was never set, because the field then
            ' holds the enum's first value.
            Case Check_FixToolType.CheckForMissingReactions, Check_FixToolType.FixForMissingReactions
                ShowDuplicateInstructions = False
                MissingReactantText = "This tool will show orphaned Reactants and/or Products, " & _
                    "i.e., Reactants or Products that are not related to a Reaction record. To fix this either delete the orphaned Reactant and / or Product records, or Add a Reaction record. " & _
                    "The minimum amount of information needed in a Reaction record is the Reaction Name. The Reaction Name is idential " & _
                    "to the Reaction Names for the Reactant and Product records, i.e., the first column in the Reaction, Reactant and " & _
                    "Product tables. " & _
                    "Once the first missing reaction has been fixed, repeat the command to find additional " & _
                    "missing reactions."
            Case Check_FixToolType.CheckForDuplicateReactants, Check_FixToolType.FixForDuplicateReactants
                ' Only the duplicate checks and fixes set this flag; every other value shows
                ' MissingReactantText instead.
                ShowDuplicateInstructions = True
                ' Only the singular noun is stored; the message below adds "s" to form the plural,
                ' so any new word placed here needs a regular plural.
                DuplicateText = "Reactant"
            Case Check_FixToolType.CheckForDuplicateProducts, Check_FixToolType.FixForDuplicateProducts
                ShowDuplicateInstructions = True
                DuplicateText = "Product"
            Case Check_FixToolType.InitialProgramInstructions
                ShowDuplicateInstructions = False
                MissingReactantText = "Database Repair is a simple application that allows you to look " & _
                "at and repair a GALRIDEX(TM) database that has been corrupted. This application allows " & _
                "you to modify, add and delete individual records and data. This also has the potential " & _
                "of further corrupting the database, so be careful when using this application. When " & _
                "you open a database you will be given the chance to create a backup of the database. " & _
                "By doing this you willbe able to recover the original data if you accidentally delete " & _
                "records. The backup will have the same name as the original database with a .ba? " & _
                "extension. The last letter of the extension " & _
                "will indicate the order the backups were generated, i.e., k for the 1st, 2 for the 2nd, 3 " & _
                "for the 3rd etc." & vbCrLf & vbCrLf & _
                "Copyright 2009 Zenreza Scientific Software, Inc. All Rights Reserved"
        End Select
        ' The message is joined in two pieces. For Product it starts "This tool will show
        ' duplicate, Products i.e., Products that have the same Product  Numbers, i.e., the fourth
        ' column in the Product table. To fix this delete all of the duplicate Product records..."
        Dim FixMessage As String
        If ShowDuplicateInstructions Then
            FixMessage = "This tool will show duplicate, " & _
                DuplicateText & "s i.e., " & _
                DuplicateText & "s that have the same " & _
                DuplicateText & "  Numbers, i.e., the fourth column in the " & _
                DuplicateText & " table. To fix this "
            FixMessage = FixMessage & "delete all of the duplicate " & _
                DuplicateText & " records. Then click Update to save the changes to the " & _
                "database. Each Reaction Record should not have " & _
                DuplicateText & "s with non-unique " & DuplicateText & " Numbers. " & _
                "Use this tool and repeat this process as many times as " & _
                "necessary to fix all the records with duplicate " & DuplicateText & "s."
            lblInstructions.Text = FixMessage
        Else
            lblInstructions.Text = MissingReactantText
        End If

    End Sub
    ''' <summary>
    ''' Load reads this, so it must be assigned before the form is shown.
    ''' </summary>
    Public Property ToolType() As Check_FixToolType
        Get
            Return m_ToolType
        End Get
        Set(ByVal value As Check_FixToolType)
            m_ToolType = value
        End Set
    End Property
    Private m_ToolType As Check_FixToolType

    Private Sub cmdOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdOK.Click
        Me.Close()

    End Sub
End Class
