' Holds the application-wide state that every form and class in the program shares. This covers
' flags for loading, updating, searching and navigation, the current reaction's data, unit label
' text and conversion constants, and configuration defaults with the structure used to save them.
' It also holds the one database connection and the datasets and table adapters used to read and
' write records. Because these are module members, any code in the project reads and writes the
' same single copy without qualifying it, and nothing here controls who sets a flag or when it is
' cleared. The field initializers that use New all run together, in declaration order, the first
' time a non-constant member of the module is touched; constants are compiled into their uses and
' do not trigger this. Several string arrays and enums are kept in step only by position, so
' reordering one of them changes which text appears for a value of the other.
Imports System.Data.OleDb
Imports TXTextControl
Imports System.Text

Module PublicVariablesModule
#Region "Indicates if data changed"
    ''' <summary>
    ''' Like every field here without an initializer, it starts at its type default (False, 0 or
    ''' Nothing) and changes only when other code assigns it; nothing in this module resets it.
    ''' </summary>
    Public DataChanged As Boolean


#End Region
#Region "Structures and Properties of Clicked Control"
    ''' <summary>
    ''' As New on a Structure only yields the zeroed default value. Structures are copied on
    ''' assignment, so changing a local copy leaves this field as it was, and updates must be
    ''' written through CurrentControl.Member.
    ''' </summary>
    Public CurrentControl As New CurrentControlStructure
    ''' <summary>
    ''' Carries the same members as CurrentControl plus a subtype and the control's text. The two
    ''' are distinct structure types, so one cannot be assigned to the other and values have to move
    ''' across member by member.
    ''' </summary>
    Public ClickedControl As New ClickedControlStructure

    ''' <summary>
    ''' TextBox has value 0, so a control structure that has never been filled in reports TextBox
    ''' rather than an unset state.
    ''' </summary>
    Public Enum GalridexControlTypes
        TextBox
        Label
        ExpandTextBox
        ScriptTextBox
        PictureBox
        RTFBox
    End Enum

    ''' <summary>
    ''' Unspecified has value 0, which is what ClickedControl.ControlSubType holds until code
    ''' records a more specific kind of box.
    ''' </summary>
    Public Enum GalridexControlSubTypes
        Unspecified
        WeightBox
        Volume_WtOfSolBox
        MolesBox
        WtOfSolVolOfSolBox
    End Enum

    Public Structure CurrentControlStructure
        ''' <summary>
        ''' Typed as Object, so calls on the stored control are resolved late, at run time;
        ''' ControlType is the member that tells which kind of control it holds.
        ''' </summary>
        Dim ControlObject As Object
        Dim ControlIndex As Integer
        Dim ControlType As GalridexControlTypes
        Dim ControlParentForm As System.Windows.Forms.Form
    End Structure

    Public Structure ClickedControlStructure
        Dim ControlObject As Object
        Dim ControlIndex As Integer
        Dim ControlType As GalridexControlTypes
        Dim ControlSubType As GalridexControlSubTypes
        Dim ControlParentForm As System.Windows.Forms.Form
        Dim ControlText As String
    End Structure
#End Region
#Region "Structures for Reation Data Values Used On Opening New Pages and Changing Reactants"
    ''' <summary>
    ''' A value-type field shared by the whole program. Members such as ReactionData.WeightLabel are
    ''' edited in place, while copying the whole field into a local gives an independent snapshot
    ''' that later edits do not reach.
    ''' </summary>
    Public ReactionData As ReactionDataStructure
    ''' <summary>
    ''' Every count in it starts at 0 and SetMWto2Places starts False until a settings routine fills
    ''' the members.
    ''' </summary>
    Public SigFig As SignificantFiguresStructure
    ''' <summary>
    ''' The three entries sit at positions 0, 1 and 2, the same positions that grams, kilograms and
    ''' pounds take in WeightLabelTypes. The two arrays below keep the same order, so inserting a
    ''' unit into only one of them shifts the text shown for every later unit.
    ''' </summary>
    Public GramsLabelText() As String = {"grams", "kilograms", "pounds"}
    Public AmountYieldLabelText() As String = {"weight (g)", "weight (kg)", "weight (lb)"}
    Public TheoYieldLabelText() As String = {"theo (g)", "theo (kg)", "theo (lb)"}
    ''' <summary>
    ''' Positions 0 and 1 line up with millimoles and moles in MolesLabelTypes.
    ''' </summary>
    Public MolesLabelText() As String = {"mmoles", "moles"}
    ''' <summary>
    ''' Positions 0 to 2 line up with density, concentration and weight_percent in
    ''' DensConcWtPerLabelTypes.
    ''' </summary>
    Public DensConcWtPerLabelText() As String = {"dens.", "conc(M)", "wt%"}
    ''' <summary>
    ''' Positions 0 to 2 line up with milliliters, liters and gallons in VolumeLabelTypes. The next
    ''' array repeats that order for solution volumes, and the one after it follows the weight order
    ''' for solution weights.
    ''' </summary>
    Public VolumeDensLabelText() As String = {"mLs", "liters", "gallons"}
    Public VolumeConcLabelText() As String = {"mLs of sol", "Ls of sol", "gals of sol"}
    Public VolumeWtLabelText() As String = {"gs of sol", "kgs of sol", "lbs of sol"}
    ''' <summary>
    ''' This prefix array follows the volume order and the next one follows the weight order,
    ''' matching the volume and weight members of SolventVolWtLabelTypes.
    ''' </summary>
    Public SolventVolWtOfVolLabelText() As String = {"mLs of", "Ls of", "gals of"}
    Public SolventVolWtOfWtLabelText() As String = {"gs of", "kgs of", "lbs of"}
    ''' <summary>
    ''' Position 0 holds no text because SolventDensOfSolutionLabelTypes starts at 1. As a result,
    ''' solvent_vol (1) selects "in" and solution_dens (2) selects "dens of sol".
    ''' </summary>
    Public SolventDensOfSolutionLabelText() As String = {"", "in", "dens of sol"}

#End Region
#Region "Boolean Variables for Navigating through ComboBox with Alt+Arrows"
    ''' <summary>
    ''' Nothing here says which handler owns these flags. Whichever code sets one to True must also
    ''' clear it, or later keyboard handling sees a stale True.
    ''' </summary>
    Public Alt_Arrow_Navigating As Boolean
    Public MoveByKeyBoardButtons As Boolean
#End Region
#Region "Font Colors"
    ''' <summary>
    ''' Color is a structure, so until these fields are assigned they hold Color.Empty rather than a
    ''' visible color.
    ''' </summary>
    Public ClickableLabelColor As System.Drawing.Color
    Public ManualInputMWColor As System.Drawing.Color
#End Region
#Region "normally - Defintions of Units and Conversion Factors Selected in *** Choose settings *** menu"


    ''' <summary>
    ''' These Single fields start at 0. Dividing by one of them before the settings are applied
    ''' yields Infinity or NaN rather than an exception, because Single division by zero does not
    ''' throw.
    ''' </summary>
    Public WeightFactor As Single
    Public VolumeFactor As Single
    Public MolesFactor As Single
    ''' <summary>
    ''' Each constant is the size of the larger unit expressed in the base unit (grams or
    ''' milliliters), with the base unit itself at 1. For example, 2500 grams divided by
    ''' GramsToKilograms is 2.5, and 7570 mL divided by mL_To_Gallons is 2. Being constants, they
    ''' are compiled into each use.
    ''' </summary>
    Public Const GramsToKilograms = 1000
    Public Const GramsToPounds = 454
    Public Const GramsToGrams = 1
    Public Const mL_To_mL = 1
    Public Const mL_To_Lites = 1000
    Public Const mL_To_Gallons = 3785

#End Region
#Region "variables to denote a search type"
    '******Below Variables are used to flag when STB has the focus******
    Public FocusFromSTBtoSTB As Boolean = False
    ''' <summary>
    ''' Holds a form reference and stays Nothing until a focus handler stores one.
    ''' </summary>
    Public FocusFromSTBtoSTBParent As System.Windows.Forms.Form

#End Region
#Region "Variables to differentiate updating Reaction or Reactant/Product"
    '******Below Variable is used to flag when UpdateDataDailogBox is called from FormClosing and
    'Add New Buttons and coming from mdiOpeningForm.******
    Public AddNewFromUpdateDataDialogBox As Boolean '(of Reaction form)
    Public AddNewFromUpdateDataDialogBoxRxnPro As Boolean '(of Rea/ProPages)
    ''' <summary>
    ''' Starts as Nothing. VB's = operator treats a Nothing string as equal to "", but calling a
    ''' method on this field before it is assigned throws NullReferenceException.
    ''' </summary>
    Public NewReactionName As String
#End Region
#Region "connection to database"
    ''' <summary>
    ''' Created without a connection string, so ConnectionString must be set before Open is called.
    ''' One connection object is shared by every caller, and calling Open on it while it is already
    ''' open throws InvalidOperationException.
    ''' </summary>
    Public DBConn As New OleDb.OleDbConnection
#End Region
#Region "Reactant Data variables"
    ''' <summary>
    ''' Built during module initialization along with every other As New field here. The first
    ''' access to any non-constant member of the module therefore constructs these page classes, the
    ''' forms, the datasets and the table adapters in declaration order.
    ''' </summary>
    Public ReactantPages As New ReactantPagesClass
#Region "Values for Base Value"
    ''' <summary>
    ''' Keeps the entered amount as text, while moles and equivalents are numeric Singles. In the
    ''' default value, Index is 0 and the volume flag is False, which cannot be told apart from a
    ''' real entry at index 0 measured by weight.
    ''' </summary>
    Public Structure BaseValueStructure
        Dim Amount As String
        Dim Index As Integer
        Dim BaseValueVolNotWeight As Boolean
        Dim MolesAmount As Single
        Dim Equiv As Single
    End Structure
    Public BaseValue As New BaseValueStructure
    Public LeaveBaseValue As Boolean = False
#End Region
#Region "Reactant Structure and Collection"
    ''' <summary>
    ''' A single collection instance shared by all reactant pages; replacing it with a new instance
    ''' changes what every later reader sees.
    ''' </summary>
    Public Reactants As New ReactantClass.Reactants
    Public ReactantsProductsBackupRestore As Boolean
    Public RefreshPages As Boolean
    Public RemoveReactantPageFromMenu As Boolean
#Region "Copy/Paste Related Values"
    Public ClipboardReactantCopied As Boolean
    Public ClipboardProductCopied As Boolean
    Public ReaProFormClosing As Boolean
    Public ClipboardReactantData As ReactantClass.Reactant
    Public ClipboardProductData As ProductClass.Product
    ''' <summary>
    ''' ReaProType's first member is Reactant, so this field reads Reactant even before anything has
    ''' been copied.
    ''' </summary>
    Public ClipboardReaProType As ReaProType

    Public Enum ReaProType
        Reactant
        Product
    End Enum
#End Region
#Region "Insert/Delete Reactant Values"
    Public InsertMessageDisplayed As Boolean = False
    Public DeleteMessageDisplayed As Boolean = False
#End Region

#End Region
#End Region
#Region "Product Data variables"
    ''' <summary>
    ''' Created at module initialization, like the reactant counterparts above, so product pages and
    ''' data exist as soon as the module is first used.
    ''' </summary>
    Public ProductPages As New ProductPagesClass
    Public Products As New ProductClass.Products
    Public RemoveProductPageFromMenu As Boolean

#End Region
#Region "Graphic  variables"
    Public GraphicStrForm As New Graphic_Structure
    ''' <summary>
    ''' In VB.NET an As clause applies to every name in the list, so both fields are Byte arrays,
    ''' each Nothing until assigned; the two picture blob fields below work the same way.
    ''' </summary>
    Public GraphicByteBlob, GraphicByteBlob2 As Byte()
    ''' <summary>
    ''' Point is a structure, so this starts at (0, 0), the same value New gives it.
    ''' </summary>
    Public GraphicStrFormLocation As New System.Drawing.Point
    Public GraphicPicForm As New Graphic_Picture
    Public GraphicPicByteBlob, GraphicPicByteBlob2 As Byte()
    Public GraphicPicFormLocation As New System.Drawing.Point
#End Region
#Region "Experimental page stuff"
    'form
    Public ExperimentalForm As New Experimental
    'boolean variable to indicate when the form is first loaded during the opening of a record
    Public ExpFormLoading As Boolean
    'variables for text field control
    Public FieldID As Integer
    'array of textfields
    Public TextFields1(50) As TextField
    ''' <summary>
    ''' Starts at (0, 0) until a saved location is stored in it.
    ''' </summary>
    Public ExperimentalFormLocation As New System.Drawing.Point
    'Variable for adding reaction or solvent toolbar buttons
    Public ExperimentalViewClicked As Boolean
    'Variable to store the current RTF string length of text in textfields
    Public TextFieldsTextLength As Integer
    'Blank RTF String to be compared to Experimental RTFString
    Public Const BlankSpaceRTFConst As String = "{\rtf1\ansi\ansicpg1252\uc0\deff0{\fonttbl{\f0\fswiss\fcharset0\fprq2 Arial;}{\f1\froman\fcharset2\fprq2 Symbol;}}{\colortbl;\red0\green0\blue0;\red255\green255\blue255;}{\stylesheet{\s0\itap0\f0\fs24 [Normal];}{\*\cs10\additive Default Paragraph Font;}}{\*\generator TX_RTF32 11.0.401.501;}\deftab1134\paperw12240\paperh15840\margl360\margt360\margr360\margb360\pard\itap0\li150\tx150\tx720\tx1440\tx2160\tx2880\tx3600\tx4320\tx5040\tx5760\tx6480\tx7200\tx7920\tx8640\tx9360\plain\f0\fs20  \par }"
    ''' <summary>
    ''' Unlike the blank RTF constant above it, this is a variable and stays Nothing until assigned.
    ''' An exact string comparison with that constant matches only when every header detail, from
    ''' the font table to the margins, is identical.
    ''' </summary>
    Public DefaultExpRTFString As String
    'error message for an open experimental web page
    Public Const ErrorMsgExperimentalPageOpen As String = "An error occured opening the Experimental Page. Please close GALRIDEX and restart it."
    'boolean variable to determine if the experimantal page is visible
    Public ExperimentalFormVisible As Boolean

    ''' <summary>
    ''' The members take values 0 to 9 in declaration order, so reordering them changes the number
    ''' behind each field kind.
    ''' </summary>
    Public Enum ExperimentalFieldsDataTypes
        reactant
        product
        record_date
        record_no
        record_page
        project_no
        subject
        notebook_no
        notebook_no_page_no
        solvent
    End Enum

#End Region
#Region "Book Mark Variables for Materials List Editing"
    'boolean variable to indcate when displaying All of  the Materials List
    Public DisplayMaterialsListAll As Boolean
    ''' <summary>
    ''' These flags are shared, and each one keeps its last value until some code clears it.
    ''' </summary>
    Public AddToMaterialsList As Boolean
    Public ShiftDownforMatViewListAll As Boolean
    Public GlobalMatListFiltered As Boolean
#End Region
    ''' <summary>
    ''' Because project modules are searched before imported namespaces, an unqualified DateString
    ''' elsewhere in the project refers to this field rather than the Microsoft.VisualBasic property
    ''' of the same name. It therefore holds only what code assigns to it.
    ''' </summary>
    Public DateString As String
#Region "Find and Search variables"

    ''' <summary>
    ''' MainPage has value 0, so PageSearched reads MainPage before any search has run.
    ''' </summary>
    Public Enum PageSearchType
        MainPage
        ReactantPage
        ProductPage
    End Enum

    Public PageSearched As PageSearchType
    ''' <summary>
    ''' Both start at 0, so an index of 0 alone does not show whether a list exists; the count has
    ''' to be checked as well.
    ''' </summary>
    Public FindRecordIndex As Integer
    Public FindRecordCount As Integer
    Public ReaProPageSearch As Boolean
    ''' <summary>
    ''' Nothing until code assigns an array, so reading Length or an element before that throws.
    ''' </summary>
    Public ReactionReactionNoArray() As Integer
    Public OldFindText As String
    ''' <summary>
    ''' Before any search has run, these read RecordName and FindText, the first members of their
    ''' enums.
    ''' </summary>
    Public OldFieldToSearch As FieldToSearchType
    Public OldSearchTyp As SearchType
    Public PreviousFindString As String
    Public UsePreviousList As Boolean
    Public QueryString As String
    Public SaveQueryString As String

    Public MoveThroughSearch As Boolean

    'Variable for differentiating between Find Records, Search Records, and Browse Records
    Public Enum FieldToSearchType
        RecordName
        Subject
        ReactantName
        ReactantMF
        ProductName
        ProductMF
        Experimental
    End Enum

    'Public To differentiate between Find Records and Search Records definitions and methods
    Public Search_vs_Find_List As Boolean

    Public Enum SearchType
        FindText
        MatchWholeWord
        ExplicitSearch
    End Enum

    ''' <summary>
    ''' LogicalAND has value 0 and is the default for any field of this type.
    ''' </summary>
    Public Enum LogicalOperatorType
        LogicalAND
        LogicalOR
        LogicalNOT
    End Enum


#End Region
#Region "Name of MainForm (mdiOpeningForm"
    ''' <summary>
    ''' A specific instance created at module initialization. It is separate from the default
    ''' instance VB provides for a form type, so code must go through this field to reach this same
    ''' main window.
    ''' </summary>
    Public MainForm As New mdiOpeningForm

    ''' <summary>
    ''' MainForm appears both as a member name here and as the field above. Code that names
    ''' FormType.MainForm gets the enum value, while an unqualified MainForm gets the form.
    ''' </summary>
    Public Enum FormType
        ReactantPageForm
        ProductPageForm
        ExperimantalPageForm
        StructurePageForm
        GraphicPageForm
        MainForm
    End Enum

#End Region
#Region "Boolean variables for indicating when mdiOpeningFormLoading and mdiOpeningFormInitializing"
    Public mdiOpeningFormLoading As Boolean
    Public mdiOpeningFormInitializing As Boolean
    Public ReaProFormLoading As Boolean
#End Region
#Region "Boolean variable for indicating when form results are being populated"
    Public PopulatingForms As Boolean
    Public ChangingPosition As Boolean
    Public CancelUpdate As Boolean
#End Region
#Region "Boolean variable for indicating when the Move Buttons are clicked"
    ''' <summary>
    ''' Both names are Boolean, because the trailing As clause covers the whole list.
    ''' </summary>
    Public NoUpdate, MoveButtonClicked As Boolean
    Public ReactionNameChanged As Boolean

    ''' <summary>
    ''' It has a single member, RxnNameChange, with value 0, which is also the default of any field
    ''' of this type.
    ''' </summary>
    Public Enum EnableDisableControlGroupsTypes
        RxnNameChange
    End Enum

#End Region
#Region "Boolean variable for indicating if the button ADD or CANCEL ADD are clicked"
    Public AddNewClicked As Boolean
    Public AddNewClickedDontClearData As Boolean
    Public DuplicateRxnName As Boolean
#End Region
#Region "New Material List Object Declaration"
    'New Material List Object
    Public NewMatListObj As New MaterialsList.MaterialsListClass
#End Region
    ''' <summary>
    ''' Declared WithEvents, so any method in this module with a Handles MolControl clause is wired
    ''' up automatically. Assigning a new instance to the field moves those handlers to the new
    ''' object.
    ''' </summary>
    Public WithEvents MolControl As New MolWtCtrl.MolWtCtrl
#Region "Text Control Variables"
    'create a boolean variable to indicate when the subject box has the focus
    Public SubjectHasFocus As Boolean

    'to indicate which fields have focus in the control area
    Public ControlAreaHasFocus As Boolean
    'print or copy menu clicked (for Rea and Pro fields only)
    Public Enum PrintCopyType
        Print
        Copy
    End Enum
    ''' <summary>
    ''' Starts as Copy, so code that reads it without setting it follows the copy path.
    ''' </summary>
    Public PrintCopy As PrintCopyType = PrintCopyType.Copy
    ''' <summary>
    ''' A text control object created at module initialization and shared by every caller that uses
    ''' it.
    ''' </summary>
    Public TxTextContFields As New TextControl
#End Region
#Region "Printing and Exporting function"

#End Region
#Region "GALRIDEX Configuration Changes"
    ''' <summary>
    ''' A non-generic Hashtable, so keys and values are Object and need casting when read. Looking
    ''' up a key that was never added returns Nothing instead of throwing.
    ''' </summary>
    Public ConfigHashTable As New Hashtable
    'Configuration Class Defintions
    Public ReadConfig As ReadConfigurationClass
    ''' <summary>
    ''' Neither configuration class field uses New, so both are Nothing until code assigns an
    ''' instance.
    ''' </summary>
    Public SetConfig As SetConfigurationClass
    Public Const PageWidthIncriment As Integer = 12
    Public ConfigWrittenToFile As Boolean
    ''' <summary>
    ''' The two literals are joined at compile time into a single constant string.
    ''' </summary>
    Public Const DontShowMessageSaveConfig As String = "This message will not show again for this session. To " & _
        "save this setting for all sessions click the Save Configuration button in the Set Configuration Dialog box."

#Region "Default Configuration Settings"

    ''' <summary>
    ''' Every member except UseDefaultSettings is a Const, and constants in a structure are shared.
    ''' They are read through the type name, for example DefaultConfigSettingsStructure.AppTop, and
    ''' take no space in an instance.
    ''' </summary>
    Public Structure DefaultConfigSettingsStructure
        Dim UseDefaultSettings As Boolean
        ''' <summary>
        ''' These are the main window's default placement and size. The reactant and product page
        ''' defaults that follow have no matching fields in ConfigurationValuesToSaveStructure.
        ''' </summary>
        Const AppTop As Integer = 74
        Const AppLeft As Integer = 70
        Const AppHeight As Integer = 1058
        Const AppWidth As Integer = 1512
        Const AppWindowState As System.Windows.Forms.FormWindowState = System.Windows.Forms.FormWindowState.Normal
        Const NoOfReactantPages As Integer = 1
        Const ReactantPageTop As Integer = 264
        Const ReactantPageLeft As Integer = 0
        Const ReactantPageHeight As Integer = 428
        Const ReactantPageWidth As Integer = 640
        Const ReactantPageWindowState As System.Windows.Forms.FormWindowState = System.Windows.Forms.FormWindowState.Normal
        Const NoOfProductPages As Integer = 1
        Const ProductPageTop As Integer = 689
        Const ProductPageLeft As Integer = 0
        Const ProductPageHeight As Integer = 176
        Const ProductPageWidth As Integer = 640
        Const ProductPageWindowState As System.Windows.Forms.FormWindowState = System.Windows.Forms.FormWindowState.Normal
        Const StructurePageTop As Integer = 0
        Const StructurePageLeft As Integer = 0
        Const StructurePageHeight As Integer = 265
        Const StructurePageWidth As Integer = 640
        Const StructurePageWindowState As System.Windows.Forms.FormWindowState = System.Windows.Forms.FormWindowState.Normal
        Const StructurePageVisible As Boolean = True
        Const PicturePageTop As Integer = 0
        Const PicturePageLeft As Integer = 0
        Const PicturePageHeight As Integer = 265
        Const PicturePageWidth As Integer = 640
        Const PicturePageWindowState As System.Windows.Forms.FormWindowState = System.Windows.Forms.FormWindowState.Normal
        Const PicturePageVisible As Boolean = True
        Const ExperimentalPageTop As Integer = 0
        Const ExperimentalPageLeft As Integer = 639
        Const ExperimentalPageHeight As Integer = 864
        Const ExperimentalPageWidth As Integer = 860
        Const ExperimentalPageWindowState As System.Windows.Forms.FormWindowState = System.Windows.Forms.FormWindowState.Normal
        Const ExperimentalPageVisible As Boolean = True
        Const DefaultDatabaseName As String = ""
        Const DontShowIndirectInputMsgBox As Boolean = False
        Const DontShowSolverAdjValDiaBox As Boolean = False
        Const DontShowAmbiguityMsgBox As Boolean = False
        Const DontShowAvoidedChrsMsgBox As Boolean = False
        Const DontShowBaseValueGrmMsgBox As Boolean = False
        Const CopyIncludeReaName As Boolean = True
        Const CopyIncludeReaDate As Boolean = True
        Const CopyIncludeReaNos As Boolean = True
        Const CopyIncludeProName As Boolean = False
        Const CopyIncludeProDate As Boolean = False
        Const CopyIncludeProNos As Boolean = True
        Const CopyIncludeExpName As Boolean = False
        Const CopyIncludeExpDate As Boolean = False
        Const PrintCopyTabIncrease As Integer = 0
        ''' <summary>
        ''' The six print order values run from 1 to 6 and each section has a distinct value, so
        ''' sorting by them gives one fixed sequence of sections.
        ''' </summary>
        Const PrintOrderNameDate As Short = 1
        Const PrintOrderGraphic_Structure As Short = 2
        Const PrintOrderReactants As Short = 3
        Const PrintOrderProducts As Short = 4
        Const PrintOrderExperimental As Short = 5
        Const PrintOrderGraphic_OLE As Short = 6
        Const PrintIncludeRecordName As Boolean = True
        Const PrintIncludeDate As Boolean = True
        Const PrintIncludeReactants As Boolean = True
        Const PrintIncludeReaNos As Boolean = True
        Const PrintIncludeProducts As Boolean = True
        Const PrintIncludeProNos As Boolean = True
        Const PrintIncludeGraphic As Boolean = True
        Const PrintIncludeGraphic_OLE As Boolean = True
        Const PrintIncludeExperimental As Boolean = True
        Const PageBreakAfterReaction As Boolean = False
        Const PageBreakAfterGraphic As Boolean = False
        Const PageBreakAfterReactants As Boolean = False
        Const PageBreakAfterProducts As Boolean = False
        Const PageBreakAfterExperimental As Boolean = False
        Const HeightForExperimentalGraphic As Single = 0
        Const PageBreakAfterRea As Integer = 0
        Const PageBreakAfterPro As Integer = 0
        ''' <summary>
        ''' Each of these defaults is 1 or 2, and ConfigurationValuesToSaveStructure has a Short
        ''' field with the same name for each one.
        ''' </summary>
        Const AMB_hf As Short = 1
        Const AMB_ho As Short = 1
        Const AMB_pt As Short = 2
        Const AMB_pd As Short = 2
        Const AMB_co As Short = 1
        Const AMB_bi As Short = 2
        Const AMB_pu As Short = 2
        Const AMB_bk As Short = 1
        Const AMB_cd As Short = 1
        Const AMB_po As Short = 1
        Const AMB_pb As Short = 2
        Const AMB_yb As Short = 2
        Const AMB_cu As Short = 2
        Const AMB_cf As Short = 1
        Const AMB_cs As Short = 2
        Const AMB_ni As Short = 1
        Const AMB_si As Short = 2
        Const AMB_sn As Short = 2
        Const AMB_sb As Short = 2
        Const AMB_sc As Short = 1
        Const AMB_dy As Short = 2
        Const AMB_nd As Short = 1
        Const AMB_nb As Short = 1
        Const AMB_no As Short = 1
        Const AMB_th As Short = 1
        Const AMB_np As Short = 1
        Const AMB_ti As Short = 2
        Const AMB_tc As Short = 1
        Const AMB_tb As Short = 1
        Const AMB_os As Short = 1
        Const AMB_in As Short = 1
        ''' <summary>
        ''' The default significant figures are 4 for reactants, 4 for densities and 2 for solvents.
        ''' They are Short constants, while SignificantFiguresStructure stores Integers, and that
        ''' widening conversion is implicit.
        ''' </summary>
        Const ReaSigFig As Short = 4
        Const DensSigFig As Short = 4
        Const SolSigFig As Short = 2
        Const SetMWto2Places As Boolean = True
        Const IgnoreCapitalizedWords As Boolean = False
        Const IgnoreAllCapsWords As Boolean = True
        Const IgnoreWordsWithDigits As Boolean = True
        Const IgnoreMixedCaseWords As Boolean = True
        Const IgnoreDomainNames As Boolean = True
        Const CatchDoubledWords As Boolean = True
        Const CaseSensitive As Boolean = True
        Const AutoCorrect As Boolean = True
        Const PhoneticSuggestions As Boolean = True
        Const TypographicalSuggestions As Boolean = True
        Const SuggestSplitWords As Boolean = True
        ''' <summary>
        ''' All four margins default to 50, the same value, so changing one default leaves the
        ''' layout no longer symmetric.
        ''' </summary>
        Const MarginLeft As Integer = 50
        Const MarginRight As Integer = 50
        Const MarginTop As Integer = 50
        Const MarginBottom As Integer = 50
        Const OrientationLandscape As Boolean = False
        ''' <summary>
        ''' These are 1100 by 850, the same size as PrintPreviewRectSize's defaults of 850 wide and
        ''' 1100 high.
        ''' </summary>
        Const PaperSizeHeight As Integer = 1100
        Const PaperSizeWidth As Integer = 850
        Const PaperSizeKind As String = "1"
        Const FileNameList1 As String = ""
        Const FileNameList2 As String = ""
        Const FileNameList3 As String = ""
        Const FileNameList4 As String = ""
        ''' <summary>
        ''' The count is 1, matching the single numbered path and menu text pair that follows.
        ''' </summary>
        Const NoOfLaunchApps As Integer = 1
        Const LaunchAppFullPath1 As String = "Calc"
        Const LaunchAppMenuText1 As String = "Calculator"
        Const UserName As String = "Not Registered"
        Const SerialNumber As String = "0000"
        Const InsertionsAsText As Boolean = False
        Const BackupDirectory As String = "C:\GALRIDEX_Data\Backup"
        Const BackupFileName As String = "GALRIDEX_BackupDatabase"
        ''' <summary>
        ''' There are day flags only from Monday to Friday, and all of them, along with
        ''' AutoBackupOn, default to False.
        ''' </summary>
        Const BackupMonday As Boolean = False
        Const BackupTuesday As Boolean = False
        Const BackupWednesday As Boolean = False
        Const BackupThursday As Boolean = False
        Const BackupFriday As Boolean = False
        Const AutoBackupOn As Boolean = False
    End Structure

#End Region

#Region "Setting and Configuration Structure Values"

    ''' <summary>
    ''' Mirrors most of the defaults above, but it has no main window, reactant page or product page
    ''' fields. It adds database and message flags, and it replaces the numbered launch app
    ''' constants with arrays.
    ''' </summary>
    Public Structure ConfigurationValuesToSaveStructure
        Dim StructurePageTop As Integer
        Dim StructurePageLeft As Integer
        Dim StructurePageHeight As Integer
        Dim StructurePageWidth As Integer
        Dim StructurePageWindowState As System.Windows.Forms.FormWindowState
        Dim StructurePageVisible As Boolean
        Dim PicturePageTop As Integer
        Dim PicturePageLeft As Integer
        Dim PicturePageHeight As Integer
        Dim PicturePageWidth As Integer
        Dim PicturePageWindowState As System.Windows.Forms.FormWindowState
        Dim PicturePageVisible As Boolean
        Dim ExperimentalPageTop As Integer
        Dim ExperimentalPageLeft As Integer
        Dim ExperimentalPageHeight As Integer
        Dim ExperimentalPageWidth As Integer
        Dim ExperimentalPageWindowState As System.Windows.Forms.FormWindowState
        Dim ExperimentalPageVisible As Boolean
        Dim DefaultDatabaseName As String
        ''' <summary>
        ''' These four database flags exist only in this structure and have no defaults in
        ''' DefaultConfigSettingsStructure.
        ''' </summary>
        Dim CurrentDatabase As Boolean
        Dim CurrentDB_ToFile As Boolean
        Dim CurrentUserDefaults As Boolean
        Dim CurrentDB_AsDefault As Boolean
        ''' <summary>
        ''' These five message flags use different names from the five DontShow defaults, so no loop
        ''' or lookup based on member names can pair them automatically.
        ''' </summary>
        Dim MessageBaseValue As Boolean
        Dim MessageSolverInput As Boolean
        Dim MessageMFAmbAtoms As Boolean
        Dim MessageCharaters As Boolean
        Dim MessageSolverAdjusted As Boolean
        Dim CopyIncludeReaName As Boolean
        Dim CopyIncludeReaDate As Boolean
        Dim CopyIncludeReaNos As Boolean
        Dim CopyIncludeProName As Boolean
        Dim CopyIncludeProDate As Boolean
        Dim CopyIncludeProNos As Boolean
        Dim CopyIncludeExpName As Boolean
        Dim CopyIncludeExpDate As Boolean
        Dim PrintCopyTabIncrease As Integer
        ''' <summary>
        ''' The print order fields are declared in a different order than their defaults, so any
        ''' code that copies them has to match them by name, not by position.
        ''' </summary>
        Dim PrintOrderNameDate As Short
        Dim PrintOrderReactants As Short
        Dim PrintOrderProducts As Short
        Dim PrintOrderExperimental As Short
        Dim PrintOrderGraphic_Structure As Short
        Dim PrintOrderGraphic_OLE As Short
        Dim PrintIncludeRecordName As Boolean
        Dim PrintIncludeDate As Boolean
        Dim PrintIncludeReactants As Boolean
        Dim PrintIncludeReaNos As Boolean
        Dim PrintIncludeProducts As Boolean
        Dim PrintIncludeProNos As Boolean
        Dim PrintIncludeGraphic As Boolean
        Dim PrintIncludeGraphic_OLE As Boolean
        Dim PrintIncludeExperimental As Boolean
        Dim PageBreakAfterReaction As Boolean
        Dim PageBreakAfterGraphic As Boolean
        Dim PageBreakAfterReactants As Boolean
        Dim PageBreakAfterProducts As Boolean
        Dim PageBreakAfterExperimental As Boolean
        Dim PageBreakAfterRea As Integer
        Dim PageBreakAfterPro As Integer
        Dim HeightForExperimentalGraphic As Single
        Dim MarginLeft As Integer
        Dim MarginRight As Integer
        Dim MarginTop As Integer
        Dim MarginBottom As Integer
        Dim OrientationLandscape As Boolean
        Dim PaperSizeHeight As Integer
        Dim PaperSizeWidth As Integer
        Dim PaperSizeKind As String
        Dim AMB_hf As Short
        Dim AMB_ho As Short
        Dim AMB_pt As Short
        Dim AMB_pd As Short
        Dim AMB_co As Short
        Dim AMB_bi As Short
        Dim AMB_pu As Short
        Dim AMB_bk As Short
        Dim AMB_cd As Short
        Dim AMB_po As Short
        Dim AMB_pb As Short
        Dim AMB_yb As Short
        Dim AMB_cu As Short
        Dim AMB_cf As Short
        Dim AMB_cs As Short
        Dim AMB_ni As Short
        Dim AMB_si As Short
        Dim AMB_sn As Short
        Dim AMB_sb As Short
        Dim AMB_sc As Short
        Dim AMB_dy As Short
        Dim AMB_nd As Short
        Dim AMB_nb As Short
        Dim AMB_no As Short
        Dim AMB_th As Short
        Dim AMB_np As Short
        Dim AMB_ti As Short
        Dim AMB_tc As Short
        Dim AMB_tb As Short
        Dim AMB_os As Short
        Dim AMB_in As Short
        Dim ReaSigFig As Short
        Dim DensSigFig As Short
        Dim SolSigFig As Short
        Dim SetMWto2Places As Boolean
        Dim IgnoreCapitalizedWords As Boolean
        Dim IgnoreAllCapsWords As Boolean
        Dim IgnoreWordsWithDigits As Boolean
        Dim IgnoreMixedCaseWords As Boolean
        Dim IgnoreDomainNames As Boolean
        Dim CatchDoubledWords As Boolean
        Dim CaseSensitive As Boolean
        Dim AutoCorrect As Boolean
        Dim PhoneticSuggestions As Boolean
        Dim TypographicalSuggestions As Boolean
        Dim SuggestSplitWords As Boolean
        Dim FileNameList1 As String
        Dim FileNameList2 As String
        Dim FileNameList3 As String
        Dim FileNameList4 As String
        Dim NoOfLaunchApps As Integer
        ''' <summary>
        ''' These arrays are Nothing until code uses ReDim or assigns them. They are zero-based,
        ''' while the default constants number the first launch app as 1.
        ''' </summary>
        Dim LaunchAppFullPath() As String
        Dim LaunchAppMenuText() As String
        Dim UserName As String
        Dim SerialNumber As String
        Dim InsertionsAsText As Boolean
        Dim BackupDirectory As String
        Dim BackupFileName As String
        Dim BackupMonday As Boolean
        Dim BackupTuesday As Boolean
        Dim BackupWednesday As Boolean
        Dim BackupThursday As Boolean
        Dim BackupFriday As Boolean
        Dim AutoBackupOn As Boolean
    End Structure

    'Public Variable to hold default settings of configurable options
    Public ConfigurationValuesToSave As ConfigurationValuesToSaveStructure
#End Region


#End Region
#Region "Boolean variable and open database name for exporting Records"
    Public Enum ExportAddEdit
        Add
        Edit
    End Enum

    ''' <summary>
    ''' Add is value 0, so an unassigned export mode reads as Add.
    ''' </summary>
    Public ExportAddEditReaction As ExportAddEdit
    Public ErrorOpeningDB As Boolean
    Public OpenExportDB As String
    Public ExportDB_Directory As String
    ''' <summary>
    ''' Another form instance created at module initialization, so it exists before the user ever
    ''' opens the export dialog.
    ''' </summary>
    Public ExportRecordsForm As New ExportRecords
    Public RecordsToExport As RecordExportType
    Public Enum RecordExportType
        CurrentRecord
        Find_SearchList
        EntireDatabase
    End Enum
    Public ExportTo As ExportToType
    Public Enum ExportToType
        NewDB
        ExistingDB
    End Enum


#End Region
#Region "Delete Items from Collections Structures"
    ''' <summary>
    ''' Nothing until code assigns an array; the same applies after code resets it.
    ''' </summary>
    Public ReactantsToDeletePriamryKey() As Integer
    Public ExportMaterialsList, ExportDefaultMatList As Boolean
#End Region
#Region "Integer variable to track the first reaction Number for page navigation"
    Public FirstRxnNumber As Integer
    Public CurrentRxnPrimaryKey As Integer
#End Region
#Region "Opening Database Form"
    Public UDBOForm As New OpeningDataBase
    ''' <summary>
    ''' All four are Integer under a single As clause and start at 0.
    ''' </summary>
    Public DBOFormTop, DBOFormLeft, DBOFormHeight, DBOFormWidth As Integer
    'Holds full path of database currently open
    Public CurrentDBDirectory As String
    'variable to indentify when the  database file is being opened
    Public OpeningDatabaseFile, SkipDataChangeOnLoading As Boolean
#End Region
#Region "Close Database With Nothinbg Loaded"
    Public MenuFileCloseDatabaseClicked As Boolean
#End Region
#Region "Stuctures for Solver Class"
    ''' <summary>
    ''' The three cases take values 0 to 2, and SolverCase reads SetBaseValByAdjBaseVal until code
    ''' sets it.
    ''' </summary>
    Public Enum SolverCaseType
        SetBaseValByAdjBaseVal
        SetReaByAdjBaseValOrRea
        SetProByAdjBaseValOrPro
    End Enum
    Public SolverCase As SolverCaseType
    Public Enum SolverSetValuseType
        MolesOfRea
        MolesOfPro
        WeightOfRea
        PerYieldOfPro
        VolWtOfSolOfReaLine1
        VolOfReaLine1
        VolSolOfReaLine1
        WtOfSolOfReaLine1
        TheoYieldOfPro
        WtVolOfSolOfReaLine2
        WtOfSolOfReaLine2
        VolOfSolOfReaLine2
        WtOfSolOfReaBaseVal
    End Enum
    Public SolverSetValues As SolverSetValuseType
    Public Enum SolverAdjustValuesType
        WtOfRea
        WtOfBaseVal
        VolOfBaseVal
        VolOfSolBaseVal
        WtOfSolBaseVal
        EqOfRea
        EqOfBaseVal
        EqOfPro
        WtOfPro
    End Enum
    Public SolverAdjustValues As SolverAdjustValuesType
    ''' <summary>
    ''' Both names are String and both start as Nothing.
    ''' </summary>
    Public SolverAdjustedValueLabelText, SolverSetVal As String
    ''' <summary>
    ''' These hold a reference to one box of each kind and stay Nothing until assigned.
    ''' </summary>
    Public SolverAdjValControlETB As ExpandTextBox.ExpandTextBox
    Public SolverAdjValControlTXT As System.Windows.Forms.TextBox
    ''' <summary>
    ''' Created at module initialization, like the other As New forms here.
    ''' </summary>
    Public SolverAdjustedValueForm As New SolverAdjustedValue
#End Region
#Region "Stucture for Screen Button"
    ''' <summary>
    ''' TotalVolume is value 0, so it is the default for ShowTotalVolWtFormType.
    ''' </summary>
    Public Enum ShowTotalVolWtType
        TotalVolume
        TotalWeight
        GreenChem
    End Enum
    Public ShowTotalVolWtFormType As ShowTotalVolWtType
#End Region
#Region "Define tab positions for form columns"
    ''' <summary>
    ''' The column tab stops grow from left to right, with gaps of 95, 70, 80, 60 and 70. Moving one
    ''' stop past its neighbour changes the column order.
    ''' </summary>
    Public TabMW As Integer = 180
    Public TabG As Integer = 275
    Public TabMm As Integer = 345
    Public TabE As Integer = 425
    Public TabDns As Integer = 485
    Public TabmL As Integer = 555
#End Region
#Region "Print Copy Special Perfomance Routines"
    'Boolean variable to indicate when the RTF Copy Setup has been completed 
    'and is skipping when closing the Find Records Listform
    Public SkipRTFSetup As Boolean
    ''' <summary>
    ''' Both start False until a print form sets them.
    ''' </summary>
    Public UsingEditPrintForm As Boolean
    Public UsingHeaderFooterForm As Boolean
    ''' <summary>
    ''' Starts at 850 wide by 1100 high, matching the default paper size constants, with its
    ''' location at the origin.
    ''' </summary>
    Public PrintPreviewRectSize As New System.Drawing.Size(850, 1100)
    Public PrintPreviewLocPoint As New System.Drawing.Point(0, 0)
    'Declare the Output variables and Field Values
    Public EditPrintForm As New Experimental
#End Region
#Region "Printer Font"
    ''' <summary>
    ''' Font is a reference type, so this is Nothing until a font is assigned.
    ''' </summary>
    Public PrinterFont As System.Drawing.Font
    'variable to indicate if print or print preview button was clicked
    Public PrintPreview As Boolean
#End Region
#Region "Create Global Help File"
    ''' <summary>
    ''' A constant file name with no path, so it is resolved against whatever base the help call
    ''' uses.
    ''' </summary>
    Public Const GalridexHelpFile As String = "GALRIDEX.CHM"
#End Region
#Region "Variable to denote that the  record is being updated"
    Public UpdatingRecord As Boolean
#End Region
#Region "Create instance of string builder"
    ''' <summary>
    ''' One builder shared by every caller. Its contents persist between uses, so each use must
    ''' clear it first or it will append to earlier text.
    ''' </summary>
    Public sb As New System.Text.StringBuilder
#End Region
#Region "Find and NewAddress Text Strings for ClickOnce Error"
    ''' <summary>
    ''' Starts at 0 and only changes when code increments or resets it.
    ''' </summary>
    Public ErrorMsgRepeatCounter As Integer
#End Region
#Region "Launch app button menu items"
    ''' <summary>
    ''' These counters start at 0 until the launch app menu is built.
    ''' </summary>
    Public NoOfLaunchAppMenuItems As Integer
    'flag to determine if I need to change the No.ofLaunchappmenu from configform
    Public ChangeLaunchAppMenu As Boolean
    Public NoOfLaunchAppMenuItemsToRemove As Integer
#End Region
#Region "solution functions"
    'instance of solution by dilution
    Public SolutionByDilution As New SolutionbyDilutionClass
    ''' <summary>
    ''' Starts False; the two solution classes around it are constructed at module initialization.
    ''' </summary>
    Public GlobalManualMWtInput As Boolean

    'instance of solution from scratch
    Public SolutionFromScratch As New SolutionFromScratchClass
#End Region
#Region "SQL Datasets and Datatable Adapters"
    ''' <summary>
    ''' Both connection strings stay Nothing until code assigns them.
    ''' </summary>
    Public GlobalConnectionString As String
    Public GlobalConnectionStringTemp As String
    ''' <summary>
    ''' Each dataset and adapter is its own instance, so filling one has no effect on the others.
    ''' </summary>
    Public DataSetSQL_Status As New dsStatus_SQL_504_Dataset
    Public DataTableAdapterSQL_Status As New dsStatus_SQL_504_DatasetTableAdapters.StatusTableAdapter

    Public DataSetSQL_HeaderFooter As New dsHeaderFooter_SQL_504_Dataset
    Public DataTableAdapterSQL_HeaderFooter As New dsHeaderFooter_SQL_504_DatasetTableAdapters.HeaderFooterTableAdapter

    Public DataSetSQL_Reactions As New dsRxnReaPro_SQL_504_Dataset
    ''' <summary>
    ''' All three adapters fill tables of the one reactions dataset declared above them.
    ''' </summary>
    Public DataTableAdapterSQL_Reactions As New dsRxnReaPro_SQL_504_DatasetTableAdapters.ReactionsTableAdapter
    Public DataTableAdapterSQL_Reactants As New dsRxnReaPro_SQL_504_DatasetTableAdapters.ReactantsTableAdapter
    Public DataTableAdapterSQL_Products As New dsRxnReaPro_SQL_504_DatasetTableAdapters.ProductsTableAdapter

    ''' <summary>
    ''' The materials list has two separate dataset and adapter pairs of the same types, so import
    ''' work can fill one pair without disturbing the other.
    ''' </summary>
    Public DataTableAdapterSQL_MaterialsList As New dsMaterialsList_SQL_504_DatasetTableAdapters.Materials_ListTableAdapter
    Public DataSetSQL_MaterialsList As New dsMaterialsList_SQL_504_Dataset
    Public DataTableAdapterSQL_MaterialsListImport As New dsMaterialsList_SQL_504_DatasetTableAdapters.Materials_ListTableAdapter
    Public DataSetSQL_MaterialsListImport As New dsMaterialsList_SQL_504_Dataset

    ''' <summary>
    ''' Search results get their own dataset and adapter, apart from the find list datasets below.
    ''' </summary>
    Public SearchDataset As New dsSearch_SQL_504_Dataset
    Public DataTableAdapterSQL_Search As New dsSearch_SQL_504_DatasetTableAdapters.ReactionsTableAdapter

    Public AddNewRecord As Boolean
    Public CannotOpenExportDB As Boolean
    ''' <summary>
    ''' Both seed numbers are Integer under one As clause and start at 0.
    ''' </summary>
    Public ReactantsSeedNo, ProductsSeedNo As Integer
    Public FindSearchListGeneralDescription As String
#Region "FindLists and QueryBuilder"
    Public SetFindListsQueries As Boolean
    Public SetFindListNumber As Integer
    Public FindListsFormOpen As Boolean
    ''' <summary>
    ''' Four separate datasets of the same type, one for each numbered find list.
    ''' </summary>
    Public FindDataset1 As New dsSearch_SQL_504_Dataset
    Public FindDataset2 As New dsSearch_SQL_504_Dataset
    Public FindDataset3 As New dsSearch_SQL_504_Dataset
    Public FindDataset4 As New dsSearch_SQL_504_Dataset
    ''' <summary>
    ''' Created at module initialization, like the other As New forms.
    ''' </summary>
    Public FindListForm As New FindLists
    Public FindRecordsListsNavClicked As Boolean
    ''' <summary>
    ''' List0 to List4 take values 0 to 4, the same range as SearchRecordsLists(4).
    ''' </summary>
    Public Enum FindListType
        List0
        List1
        List2
        List3
        List4
    End Enum
    Public FindListNavClicked As FindListType
#Region "Window top parameters"
    ''' <summary>
    ''' The top and left positions start at 0, while the width and height have explicit starting
    ''' values of 550 and 190.
    ''' </summary>
    Public FindListFormTop As Integer
    Public FindListFormLeft As Integer
    Public FindListFormWidth As Integer = 550
    Public FindListFormHeight As Integer = 190
#End Region
#Region "QuerBuilder and Find Lists Object Definitions"
    Public QB_Search As Boolean
    Public ReadListFromFile As Boolean
    Public FindListHasFocus As Boolean
    Public FindListRunQueryClicked As Boolean
    Public QueryBuilderRunQueryClicked As Boolean

#End Region
#Region "Get the name of the selected reaction"
    ''' <summary>
    ''' Both names are String and both start as Nothing.
    ''' </summary>
    Public DescriptionGeneral, SelectedReactionName As String
#End Region
#End Region
#End Region
#Region "Structure to hold data on searching the dataset records"

    ''' <summary>
    ''' Each element keeps its own count, index and key array. PrimaryKeyArray is Nothing until code
    ''' assigns it.
    ''' </summary>
    Public Structure SearchRecordsListsStructure
        Dim RecordCount As Integer
        Dim RecordIndex As Integer
        Dim PrimaryKeyArray() As Integer
        Dim ControlsActivated As Boolean
        Dim NavBarText As String
        Dim DescriptionText As String
        Dim ReadFromFile As Boolean
        Dim FromListLogic As Boolean
    End Structure
    ''' <summary>
    ''' In VB the bound 4 is the upper index, so this array has five elements, 0 to 4, one for each
    ''' FindListType member.
    ''' </summary>
    Public SearchRecordsLists(4) As SearchRecordsListsStructure
#End Region
#Region "Variable to determine weather to open a .SQL file to build database or to restore it to server"
    Public Enum OpenSQLFileFor
        OpenDB
        RetoreDB
    End Enum
    ''' <summary>
    ''' Starts at OpenDB, which is also the value 0 of its enum.
    ''' </summary>
    Public OpenSQLFor As OpenSQLFileFor = OpenSQLFileFor.OpenDB
#End Region
#Region "Pubic Variable to Determine Open Database Purpose"
    ''' <summary>
    ''' The members of this enum and of OpenDBPurposeTypes share the numbers 0 to 2 in the same
    ''' order.
    ''' </summary>
    Public Enum OpenDatabaseType
        Main
        ImportMatsList
        ExportRecordsTo
    End Enum
    Public OpenDBPurpose As OpenDatabaseType

    Public Enum OpenDBPurposeTypes
        MainDatabase
        ImportMatList
        ExportRecords
    End Enum

    ''' <summary>
    ''' Here ExportRecords is 1, while in OpenDBPurposeTypes it is 2, so a numeric conversion
    ''' between the two enums maps it to a different member.
    ''' </summary>
    Public Enum NewDBPurposeType
        MainDatabase
        ExportRecords
    End Enum
#End Region
#Region "Significant Figures  for Formatting Text"

    ''' <summary>
    ''' Holds the structure for Significant Figures for display of output
    ''' </summary>
    ''' <remarks></remarks>
    Public Structure SignificantFiguresStructure
        ''' <summary>
        ''' These Integer fields take the Short defaults by widening, and each starts at 0 until it
        ''' is assigned.
        ''' </summary>
        Dim Weight_Moles As Integer
        Dim ReaVolumes_SolutionAmts As Integer
        Dim SolventVolWts As Integer
        Dim SetMWto2Places As Boolean
    End Structure

#End Region
#Region "Determine If Backup Has Been Performed Today"
    ''' <summary>
    ''' Starts False, like every other flag here, until backup code sets it.
    ''' </summary>
    Public BackupPerformedToday As Boolean
#End Region
#Region "Determine Which File is Being Opened"
    ''' <summary>
    ''' Opening Configuration, Query, List, and MDB database files
    ''' </summary>
    ''' <remarks></remarks>
    Public Enum FileOpenSaveType
        ''' <summary>
        ''' DatabaseFiles is value 0, so it is the default for any field of this type.
        ''' </summary>
        DatabaseFiles
        ConfigurationFiles
        QueryFiles
        SearchListFiles
        BackupDB
    End Enum
#End Region
#Region "types of database"
    ''' <summary>
    ''' Unknown is last, with value 3, so a zeroed CurrentDB_FileType reads MS_Access rather than
    ''' Unknown.
    ''' </summary>
    Public Enum DatabaseFileType
        MS_Access
        SQL_DB_Exp
        SQL_DB_MSSQL
        Unknown
    End Enum
#End Region

    ''' <summary>
    ''' The explicit values 1 and 2 leave 0 without a name, so a zeroed field of this type matches
    ''' no member.
    ''' </summary>
    Public Enum SolventDensOfSolutionLabelTypes
        solvent_vol = 1
        solution_dens = 2
    End Enum

    ''' <summary>
    ''' Here weight is 0 and volume is 1.
    ''' </summary>
    Public Enum SolventVolWtLabelTypes
        weight
        volume
    End Enum

    Public Enum DensConcWtPerLabelTypes
        density
        concentration
        weight_percent
    End Enum
    ''' <summary>
    ''' All is value 0, so it is the default for any field of this type.
    ''' </summary>
    Public Enum ReaProExpInfoTypes
        All
        N_A
        Nam
    End Enum
#Region "Reaction and Pro Structure"
    ''' <summary>
    ''' Grams through pounds take values 0 to 2, and milligrams is 3.
    ''' </summary>
    Public Enum WeightLabelTypes
        grams
        kilograms
        pounds
        milligrams
    End Enum

    Public Enum VolumeLabelTypes
        milliliters
        liters
        gallons
    End Enum

    Public Enum MolesLabelTypes
        millimoles
        moles
    End Enum

    Public Enum PrintOptionSelectionTypes
        CurrentRecord
        FindList
    End Enum

    ''' <summary>
    ''' Holds data on the reaction name, subject name, project name, notebook. and experimental informaiton
    ''' </summary>
    ''' <remarks></remarks>
    Public Structure ReactionDataStructure
        ''' <summary>
        ''' Plain text and RTF copies of the experimental notes are kept side by side, and nothing
        ''' here keeps them in agreement.
        ''' </summary>
        Dim Experimental As String
        Dim ExperimentalRTF As String
        Dim WeightLabel As WeightLabelTypes
        Dim VolumeLabel As VolumeLabelTypes
        Dim MolesLabel As MolesLabelTypes
        ''' <summary>
        ''' An array of label kinds that stays Nothing until code assigns it.
        ''' </summary>
        Dim DensConcWtPerLabel() As DensConcWtPerLabelTypes
        Dim ReactantSigFig As Integer
        Dim SolventSigFig As Integer
        Dim DensitySigFig As Integer
        ''' <summary>
        ''' Two separate name fields, so the original and the current name can differ while a record
        ''' is being edited.
        ''' </summary>
        Dim OrigReactionName As String
        Dim CurrReactionName As String
        Dim NoOfReactants As Integer
        Dim NoOfProducts As Integer
        Dim DateValue As String
        Dim NotebookNumber As String
        Dim PageNumber As String
        Dim ProjectNumber As String
        Dim Subject As String
        ''' <summary>
        ''' The date, notebook, page, project and subject fields appear in three parallel sets:
        ''' plain, Tmp and AA. Each set is independent, and assigning to one set leaves the others
        ''' unchanged.
        ''' </summary>
        Dim TmpDateValue As String
        Dim TmpNotebookNumber As String
        Dim TmpPageNumber As String
        Dim TmpProjectNumber As String
        Dim TmpSubject As String
        Dim AADateValue As String
        Dim AANotebookNumber As String
        Dim AAPageNumber As String
        Dim AAProjectNumber As String
        Dim AASubject As String
        Dim PrintOptionSelection As PrintOptionSelectionTypes
        Dim FieldsAsText As Boolean
        Dim CurrentDatabaseNameSafe As String
        ''' <summary>
        ''' Defaults to MS_Access, the enum's value 0.
        ''' </summary>
        Dim CurrentDB_FileType As DatabaseFileType
        Dim CurrentDatabaseName As String
        Dim CurrentDatabaseNameTemp As String
        Dim CurrentDatabaseImportMatListName As String
        Dim CurrentDatabaseExportRecordsName As String
        Dim ServerNameInstance As String
        Dim ServerNameInstanceTemp As String
        Dim ServerNameInstanceImportMatListName As String
        Dim ServerNameInstanceExportRecordsName As String
        ''' <summary>
        ''' All of these state flags start False in a fresh ReactionData.
        ''' </summary>
        Dim OpenPre5_0Database As Boolean
        Dim UpgradedDB_FileName As String
        Dim FileOpenedFromConfigFile As Boolean
        Dim UpdatingDataBase As Boolean
        Dim CannotOpenDatabase As Boolean
        Dim OpeningFile As Boolean
        Dim ClosingFile As Boolean
        Dim FileClosed As Boolean
        Dim FirstReactionName As String
        Dim FirstPrimaryKey As Integer
        ''' <summary>
        ''' The header and footer are each held both as RTF and as plain text.
        ''' </summary>
        Dim HeaderTextRTF As String
        Dim FooterTextRTF As String
        Dim HeaderText As String
        Dim FooterText As String
        Dim HeaderFooterName As String
    End Structure


#End Region
#Region "Global String for Connection to Database"
    ''' <summary>
    ''' Win32 call that writes the Windows directory path into lpBuffer and returns its length, or 0
    ''' on failure. Because the string is passed ByVal as Ansi, the caller must pass a pre-sized
    ''' string, such as one filled with spaces, and keep only the number of characters returned.
    ''' </summary>
    Public Declare Ansi Function GetWindowsDirectory Lib "kernel32" Alias "GetWindowsDirectoryA" (ByVal lpBuffer As String, ByVal nSize As Integer) As Integer
#End Region

End Module
