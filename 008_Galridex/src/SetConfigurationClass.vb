' Keeps the program's settings in memory as a two-level Hashtable. An outer table maps each
' section name to an inner table of key/value pairs, and one inner table is the current section at
' any time. Each typed property reads its key from the current section and falls back to a fixed
' default when the key is absent; its setter stores the value back under the same key, so the
' inner table, not the backing fields, holds the real state. The constructor or SectionName picks
' the current section and creates an empty one when the name is new. The indexed page and
' launch-app properties build their keys through GetKeyName, and WriteSectionToXMLFile writes one
' section or all sections to an XML file, replacing any file already at that path.
Option Explicit On

Imports System.Text
Imports System.Xml
Imports Microsoft.Win32

''' <summary>
''' The constructor keeps a passed Hashtable by reference rather than copying it. Instances built on
''' the same outer table therefore see each other's edits, and two instances bound to the same
''' section name share one inner table.
''' </summary>
Public Class SetConfigurationClass
    ''' <summary>
    ''' Outer table mapping each normalized section name to that section's inner Hashtable. It
    ''' starts empty and is replaced when the constructor receives a table.
    ''' </summary>
    Dim mConfigHashTable As New Hashtable
    ''' <summary>
    ''' Name of the current section. Both the constructor and the SectionName setter pass it through
    ''' FileNameToSectionName before storing it, so lookups always use the normalized form.
    ''' </summary>
    Dim mSectionName As String
    ''' <summary>
    ''' Inner table of the current section. Every property getter and setter goes through this
    ''' reference. Edits reach the file only while this is the same object stored in
    ''' mConfigHashTable under mSectionName.
    ''' </summary>
    Dim mSectionHashTable As New Hashtable
    ''' <summary>
    ''' Set True when AddSectionHashTable or the SectionName setter creates and registers a fresh
    ''' section table. The constructor's own creation path does not set it.
    ''' </summary>
    Dim AddingNewSection As Boolean
    ''' <summary>
    ''' The m-prefixed value fields from here on are per-call copies. Each getter overwrites its
    ''' field from the table or from the default before returning it, so no later call depends on
    ''' what a field held before.
    ''' </summary>
    Dim mDefaultDatabaseName As String
    Dim mDefaultConnectionString As String
    Dim mUserName As String
    Dim mSerialNumber As String
    Dim mDontShowIndirectInputMsgBox As Boolean
    Dim mDontShowSolverAdjValDiaBox As Boolean
    Dim mDontShowAmbiguityMsgBox As Boolean
    Dim mDontShowAvoidedChrsMsgBox As Boolean
    Dim mDontShowBaseValueGrmMsgBox As Boolean
    ''' <summary>
    ''' Backing fields for the AMB_ keys. Each getter falls back to either 1 or 2 when its key is
    ''' missing; for example AMB_hf falls back to 1 and AMB_pt to 2.
    ''' </summary>
    Dim mAMB_hf As Short
    Dim mAMB_ho As Short
    Dim mAMB_pt As Short
    Dim mAMB_pd As Short
    Dim mAMB_co As Short
    Dim mAMB_bi As Short
    Dim mAMB_pu As Short
    Dim mAMB_bk As Short
    Dim mAMB_cd As Short
    Dim mAMB_po As Short
    Dim mAMB_pb As Short
    Dim mAMB_yb As Short
    Dim mAMB_cu As Short
    Dim mAMB_cf As Short
    Dim mAMB_cs As Short
    Dim mAMB_ni As Short
    Dim mAMB_si As Short
    Dim mAMB_sn As Short
    Dim mAMB_sb As Short
    Dim mAMB_sc As Short
    Dim mAMB_dy As Short
    Dim mAMB_nd As Short
    Dim mAMB_nb As Short
    Dim mAMB_no As Short
    Dim mAMB_th As Short
    Dim mAMB_np As Short
    Dim mAMB_ti As Short
    Dim mAMB_tc As Short
    Dim mAMB_tb As Short
    Dim mAMB_os As Short
    Dim mAMB_in As Short
    ''' <summary>
    ''' Significant-figure counts. The getters below default them to 4, 4 and 2 in this order.
    ''' </summary>
    Dim mReaSigFig As Short
    Dim mDensSigFig As Short
    Dim mSolSigFig As Short
    ''' <summary>
    ''' Boolean switch that defaults to True. The spell-check flags that follow all default to True
    ''' except IgnoreCapitalizedWords, which defaults to False.
    ''' </summary>
    Dim mSetMWto2Places As Boolean
    Dim mIgnoreCapitalizedWords As Boolean
    Dim mIgnoreAllCapsWords As Boolean
    Dim mIgnoreWordsWithDigits As Boolean
    Dim mIgnoreMixedCaseWords As Boolean
    Dim mIgnoreDomainNames As Boolean
    Dim mCatchDoubledWords As Boolean
    Dim mCaseSensitive As Boolean
    Dim mAutoCorrect As Boolean
    Dim mPhoneticSuggestions As Boolean
    Dim mTypographicalSuggestions As Boolean
    Dim mSuggestSplitWords As Boolean
    ''' <summary>
    ''' Margins and paper size are plain Integers with no unit conversion in this class. Each margin
    ''' defaults to 50, and the paper defaults to 1100 high by 850 wide.
    ''' </summary>
    Dim mMarginLeft As Integer
    Dim mMarginRight As Integer
    Dim mMarginTop As Integer
    Dim mMarginBottom As Integer
    Dim mPaperSizeHeight As Integer
    Dim mPaperSizeWidth As Integer
    Dim mOrientationLandscape As Boolean
    ''' <summary>
    ''' Paper kind is kept as text, not as a number or an enum.
    ''' </summary>
    Dim mPaperSizeKind As String
    ''' <summary>
    ''' Four fixed slots rather than a list. Each reads as an empty string when unset.
    ''' </summary>
    Dim mFileNameList1 As String
    Dim mFileNameList2 As String
    Dim mFileNameList3 As String
    Dim mFileNameList4 As String
    ''' <summary>
    ''' mLaunchAppFullPath and mLaunchAppMenuText serve every index of their indexed properties.
    ''' They only hold the value for the index most recently read or written.
    ''' </summary>
    Dim mNoOfLaunchApps As Integer
    Dim mLaunchAppFullPath As String
    Dim mLaunchAppMenuText As String
    Dim mInsertionsAsText As Boolean
    ''' <summary>
    ''' Main-window geometry, stored under keys with the "Application." prefix.
    ''' </summary>
    Dim mAppTop As Integer
    Dim mAppLeft As Integer
    Dim mAppHeight As Integer
    Dim mAppWidth As Integer
    ''' <summary>
    ''' Window states are stored in the table as the boxed enum, and the getters convert them back
    ''' with CType.
    ''' </summary>
    Dim mAppWindowState As FormWindowState
    ''' <summary>
    ''' One set of fields serves every reactant page index. The per-page values live only in the
    ''' table under keys of the form ReactantPage&lt;n&gt;.&lt;Name&gt;.
    ''' </summary>
    Dim mNoOfReactantPages As Integer
    Dim mReactantPageTop As Integer
    Dim mReactantPageLeft As Integer
    Dim mReactantPageHeight As Integer
    Dim mReactantPageWidth As Integer
    Dim mReactantPageWindowState As FormWindowState
    ''' <summary>
    ''' Same arrangement as the reactant pages, using ProductPage&lt;n&gt;.&lt;Name&gt; keys and
    ''' their own defaults.
    ''' </summary>
    Dim mNoOfProductPages As Integer
    Dim mProductPageTop As Integer
    Dim mProductPageLeft As Integer
    Dim mProductPageHeight As Integer
    Dim mProductPageWidth As Integer
    Dim mProductPageWindowState As FormWindowState
    ''' <summary>
    ''' The structure, picture and experimental windows are single windows with fixed keys prefixed
    ''' Graphic_Structure., Graphic_Picture. and Experimental. Each of them also stores a Visible
    ''' flag that defaults to True.
    ''' </summary>
    Dim mStructurePageTop As Integer
    Dim mStructurePageLeft As Integer
    Dim mStructurePageHeight As Integer
    Dim mStructurePageWidth As Integer
    Dim mStructurePageWindowState As FormWindowState
    Dim mStructurePageVisible As Boolean
    Dim mPicturePageTop As Integer
    Dim mPicturePageLeft As Integer
    Dim mPicturePageHeight As Integer
    Dim mPicturePageWidth As Integer
    Dim mPicturePageWindowState As FormWindowState
    Dim mPicturePageVisible As Boolean
    Dim mExperimentalPageTop As Integer
    Dim mExperimentalPageLeft As Integer
    Dim mExperimentalPageHeight As Integer
    Dim mExperimentalPageWidth As Integer
    Dim mExperimentalPageWindowState As FormWindowState
    Dim mExperimentalPageVisible As Boolean

    ''' <summary>
    ''' Copy-include flags. The Rea flags and CopyIncludeProNos default to True; ProName, ProDate,
    ''' ExpName and ExpDate default to False.
    ''' </summary>
    Dim mCopyIncludeReaName As Boolean
    Dim mCopyIncludeReaDate As Boolean
    Dim mCopyIncludeReaNos As Boolean
    Dim mCopyIncludeProName As Boolean
    Dim mCopyIncludeProDate As Boolean
    Dim mCopyIncludeProNos As Boolean
    Dim mCopyIncludeExpName As Boolean
    Dim mCopyIncludeExpDate As Boolean
    ''' <summary>
    ''' The print order slots default to NameDate 1, Graphic_Structure 2, Reactants 3, Products 4,
    ''' Experimental 5 and Graphic_OLE 6, a distinct rank each. Nothing in this class keeps them
    ''' distinct after they are set.
    ''' </summary>
    Dim mPrintCopyTabIncrease As Integer
    Dim mPrintOrderNameDate As Short
    Dim mPrintOrderReactants As Short
    Dim mPrintOrderProducts As Short
    Dim mPrintOrderExperimental As Short
    Dim mPrintOrderGraphic_Structure As Short
    Dim mPrintOrderGraphic_OLE As Short
    ''' <summary>
    ''' Print-include flags, each True when its key is absent.
    ''' </summary>
    Dim mPrintIncludeRecordName As Boolean
    Dim mPrintIncludeDate As Boolean
    Dim mPrintIncludeReactants As Boolean
    Dim mPrintIncludeReaNos As Boolean
    Dim mPrintIncludeProducts As Boolean
    Dim mPrintIncludeProNos As Boolean
    Dim mPrintIncludeGraphic As Boolean
    Dim mPrintIncludeGraphic_OLE As Boolean
    Dim mPrintIncludeExperimental As Boolean
    ''' <summary>
    ''' Page-break flags, each False when its key is absent.
    ''' </summary>
    Dim mPageBreakAfterReaction As Boolean
    Dim mPageBreakAfterGraphic As Boolean
    Dim mPageBreakAfterReactants As Boolean
    Dim mPageBreakAfterProducts As Boolean
    Dim mPageBreakAfterExperimental As Boolean
    Dim mHeightForExperimentalGraphic As Single
    ''' <summary>
    ''' Declared Int32 although their properties are typed Single. Values pass through CInt both on
    ''' the way in and on the way out, so any fraction is rounded away.
    ''' </summary>
    Dim mPageBreakAfterRea As Int32
    Dim mPageBreakAfterPro As Int32


    ''' <summary>
    ''' Backup location and base file name, each with a fixed fallback when its key is absent.
    ''' </summary>
    Dim mBackupDirectory As String
    Dim mBackupFileName As String

    ''' <summary>
    ''' Flags exist for Monday to Friday only, and each defaults to False, as does AutoBackupOn.
    ''' </summary>
    Dim mBackupMonday As Boolean
    Dim mBackupTuesday As Boolean
    Dim mBackupWednesday As Boolean
    Dim mBackupThursday As Boolean
    Dim mBackupFriday As Boolean
    Dim mAutoBackupOn As Boolean

    ''' <summary>
    ''' Binds the new instance to one section. With no table argument the empty field-initialized
    ''' outer table is used. The name is normalized before lookup, so a name given here and the same
    ''' name later given to SectionName resolve to the same key.
    ''' </summary>
    Sub New(Optional CfgHashTable As Hashtable = Nothing, Optional CurSectionName As String = "")
        ' Assigning the reference means later edits through this instance show up in the caller's
        ' Hashtable too.
        If CfgHashTable IsNot Nothing Then mConfigHashTable = CfgHashTable
        mSectionName = CurSectionName
        mSectionName = FileNameToSectionName(mSectionName)

        ' For an existing section, reuse its stored inner table so that reads see saved values.
        ' For a new name, register the empty table created at field initialization, so the outer
        ' table always contains the current section once construction finishes.
        If mConfigHashTable.Contains(mSectionName) Then
            mSectionHashTable = DirectCast(mConfigHashTable(mSectionName), Hashtable)
        Else
            mConfigHashTable.Add(mSectionName, mSectionHashTable)
        End If

    End Sub

    ''' <summary>
    ''' Replaces the current section with a new, empty table under mSectionName. Hashtable.Add
    ''' throws ArgumentException when the key is already present, so this only succeeds while
    ''' mSectionName is not yet a key of mConfigHashTable.
    ''' </summary>
    Sub AddSectionHashTable()
        Dim NewHashTable As New Hashtable
        ' Marks that this instance created a section rather than loading one.
        AddingNewSection = True
        mSectionHashTable = NewHashTable
        mConfigHashTable.Add(mSectionName, mSectionHashTable)
    End Sub

#Region "Properties"

    ''' <summary>
    ''' An absent key reads as an empty string. No getter writes its default into the table, so a
    ''' section only holds keys that a setter (or loaded data) put there, and only those keys are
    ''' written by WriteSectionToXMLFile.
    ''' </summary>
    Property DefaultDatabaseName() As String
        Get
            ' Hashtable's indexer returns Nothing for a missing key instead of throwing. This Is
            ' Nothing test is the absent-key check that every property in this region relies on.
            If mSectionHashTable("DefaultDatabase") Is Nothing Then
                mDefaultDatabaseName = ""
            Else
                mDefaultDatabaseName = CStr(mSectionHashTable("DefaultDatabase"))
            End If
            Return mDefaultDatabaseName
        End Get
        Set(ByVal value As String)
            mDefaultDatabaseName = value
            ' Assigning through .Item adds the key when it is missing and overwrites it otherwise,
            ' so repeated sets never throw, unlike Hashtable.Add.
            mSectionHashTable.Item("DefaultDatabase") = mDefaultDatabaseName
        End Set
    End Property

    ''' <summary>
    ''' Same pattern as DefaultDatabaseName under the key DefaultConnectionString; an absent key
    ''' reads as an empty string.
    ''' </summary>
    Property DefaultConnectionString() As String
        Get
            If mSectionHashTable("DefaultConnectionString") Is Nothing Then
                mDefaultConnectionString = ""
            Else
                mDefaultConnectionString = CStr(mSectionHashTable("DefaultConnectionString"))
            End If
            Return mDefaultConnectionString
        End Get
        Set(ByVal value As String)
            mDefaultConnectionString = value
            mSectionHashTable.Item("DefaultConnectionString") = mDefaultConnectionString
        End Set
    End Property

    ''' <summary>
    ''' An absent key yields the literal text "Not Registered". A caller cannot tell a missing key
    ''' from a stored "Not Registered".
    ''' </summary>
    Property UserName() As String
        Get
            If mSectionHashTable("UserName") Is Nothing Then
                mUserName = "Not Registered"
            Else
                mUserName = CStr(mSectionHashTable("UserName"))
            End If
            Return mUserName
        End Get
        Set(ByVal value As String)
            mUserName = value
            mSectionHashTable.Item("UserName") = mUserName
        End Set
    End Property

    ''' <summary>
    ''' Falls back to "0000" when the UserName key is absent. When UserName exists, it returns CStr
    ''' of whatever is stored under SerialNumber.
    ''' </summary>
    Property SerialNumber() As String
        Get
            If mSectionHashTable("UserName") Is Nothing Then
                mSerialNumber = "0000"
            Else
                mSerialNumber = CStr(mSectionHashTable("SerialNumber"))
            End If
            Return mSerialNumber
        End Get
        Set(ByVal value As String)
            mSerialNumber = value
            mSectionHashTable.Item("SerialNumber") = mSerialNumber
        End Set
    End Property

    ''' <summary>
    ''' Boolean flag that defaults to False. CBool accepts a boxed Boolean, a number (0 is False,
    ''' any other value is True) or text such as "True", "False" or "1". Other text throws
    ''' InvalidCastException.
    ''' </summary>
    Property DontShowIndirectInputMsgBox() As Boolean
        Get
            If mSectionHashTable("DontShowIndirectInputMsgBox") Is Nothing Then
                mDontShowIndirectInputMsgBox = False
            Else
                mDontShowIndirectInputMsgBox = CBool(mSectionHashTable("DontShowIndirectInputMsgBox"))
            End If
            Return mDontShowIndirectInputMsgBox
        End Get
        Set(ByVal value As Boolean)
            mDontShowIndirectInputMsgBox = value
            mSectionHashTable.Item("DontShowIndirectInputMsgBox") = mDontShowIndirectInputMsgBox
        End Set
    End Property

    ''' <summary>
    ''' Key DontShowSolverAdjValDiaBox. It reads False until something stores True, so the dialog
    ''' flag starts off.
    ''' </summary>
    Property DontShowSolverAdjValDiaBox() As Boolean
        Get
            If mSectionHashTable("DontShowSolverAdjValDiaBox") Is Nothing Then
                mDontShowSolverAdjValDiaBox = False
            Else
                mDontShowSolverAdjValDiaBox = CBool(mSectionHashTable("DontShowSolverAdjValDiaBox"))
            End If
            Return mDontShowSolverAdjValDiaBox
        End Get
        Set(ByVal value As Boolean)
            mDontShowSolverAdjValDiaBox = value
            mSectionHashTable.Item("DontShowSolverAdjValDiaBox") = mDontShowSolverAdjValDiaBox
        End Set
    End Property

    ''' <summary>
    ''' Key DontShowAmbiguityMsgBox, False when absent. Setting this flag writes only its own key
    ''' and leaves the other DontShow keys untouched.
    ''' </summary>
    Property DontShowAmbiguityMsgBox() As Boolean
        Get
            If mSectionHashTable("DontShowAmbiguityMsgBox") Is Nothing Then
                mDontShowAmbiguityMsgBox = False
            Else
                mDontShowAmbiguityMsgBox = CBool(mSectionHashTable("DontShowAmbiguityMsgBox"))
            End If
            Return mDontShowAmbiguityMsgBox
        End Get
        Set(ByVal value As Boolean)
            mDontShowAmbiguityMsgBox = value
            mSectionHashTable.Item("DontShowAmbiguityMsgBox") = mDontShowAmbiguityMsgBox
        End Set
    End Property

    ''' <summary>
    ''' Key DontShowAvoidedChrsMsgBox, False when absent. A stored "False" string converts back
    ''' through CBool to False.
    ''' </summary>
    Property DontShowAvoidedChrsMsgBox() As Boolean
        Get
            If mSectionHashTable("DontShowAvoidedChrsMsgBox") Is Nothing Then
                mDontShowAvoidedChrsMsgBox = False
            Else
                mDontShowAvoidedChrsMsgBox = CBool(mSectionHashTable("DontShowAvoidedChrsMsgBox"))
            End If
            Return mDontShowAvoidedChrsMsgBox
        End Get
        Set(ByVal value As Boolean)
            mDontShowAvoidedChrsMsgBox = value
            mSectionHashTable.Item("DontShowAvoidedChrsMsgBox") = mDontShowAvoidedChrsMsgBox
        End Set
    End Property

    ''' <summary>
    ''' Key DontShowBaseValueGrmMsgBox, False when absent.
    ''' </summary>
    Property DontShowBaseValueGrmMsgBox() As Boolean
        Get
            If mSectionHashTable("DontShowBaseValueGrmMsgBox") Is Nothing Then
                mDontShowBaseValueGrmMsgBox = False
            Else
                mDontShowBaseValueGrmMsgBox = CBool(mSectionHashTable("DontShowBaseValueGrmMsgBox"))
            End If
            Return mDontShowBaseValueGrmMsgBox
        End Get
        Set(ByVal value As Boolean)
            mDontShowBaseValueGrmMsgBox = value
            mSectionHashTable.Item("DontShowBaseValueGrmMsgBox") = mDontShowBaseValueGrmMsgBox
        End Set
    End Property


    ''' <summary>
    ''' Short-valued key that defaults to 1. CShort rounds half-way values to the nearest even
    ''' number (2.5 gives 2, 3.5 gives 4) and throws OverflowException outside -32768 to 32767, for
    ''' example for a stored 40000.
    ''' </summary>
    Property AMB_hf() As Short
        Get
            If mSectionHashTable("AMB_hf") Is Nothing Then
                mAMB_hf = 1
            Else
                mAMB_hf = CShort(mSectionHashTable("AMB_hf"))
            End If
            Return mAMB_hf
        End Get
        Set(ByVal value As Short)
            mAMB_hf = value
            mSectionHashTable.Item("AMB_hf") = mAMB_hf
        End Set
    End Property

    ''' <summary>
    ''' Key AMB_ho; a missing key reads as 1, the same fallback as AMB_hf.
    ''' </summary>
    Property AMB_ho() As Short
        Get
            If mSectionHashTable("AMB_ho") Is Nothing Then
                mAMB_ho = 1
            Else
                mAMB_ho = CShort(mSectionHashTable("AMB_ho"))
            End If
            Return mAMB_ho
        End Get
        Set(ByVal value As Short)
            mAMB_ho = value
            mSectionHashTable.Item("AMB_ho") = mAMB_ho
        End Set
    End Property


    ''' <summary>
    ''' Key AMB_pt; a missing key reads as 2. After setting 1, later reads return 1 from the table
    ''' until the key is removed.
    ''' </summary>
    Property AMB_pt() As Short
        Get
            If mSectionHashTable("AMB_pt") Is Nothing Then
                mAMB_pt = 2
            Else
                mAMB_pt = CShort(mSectionHashTable("AMB_pt"))
            End If
            Return mAMB_pt
        End Get
        Set(ByVal value As Short)
            mAMB_pt = value
            mSectionHashTable.Item("AMB_pt") = mAMB_pt
        End Set
    End Property


    ''' <summary>
    ''' Key AMB_pd, with a fallback of 2 when absent.
    ''' </summary>
    Property AMB_pd() As Short
        Get
            If mSectionHashTable("AMB_pd") Is Nothing Then
                mAMB_pd = 2
            Else
                mAMB_pd = CShort(mSectionHashTable("AMB_pd"))
            End If
            Return mAMB_pd
        End Get
        Set(ByVal value As Short)
            mAMB_pd = value
            mSectionHashTable.Item("AMB_pd") = mAMB_pd
        End Set
    End Property


    ''' <summary>
    ''' Key AMB_co, with a fallback of 1 when absent.
    ''' </summary>
    Property AMB_co() As Short
        Get
            If mSectionHashTable("AMB_co") Is Nothing Then
                mAMB_co = 1
            Else
                mAMB_co = CShort(mSectionHashTable("AMB_co"))
            End If
            Return mAMB_co
        End Get
        Set(ByVal value As Short)
            mAMB_co = value
            mSectionHashTable.Item("AMB_co") = mAMB_co
        End Set
    End Property


    ''' <summary>
    ''' Key AMB_bi, with a fallback of 2 when absent.
    ''' </summary>
    Property AMB_bi() As Short
        Get
            If mSectionHashTable("AMB_bi") Is Nothing Then
                mAMB_bi = 2
            Else
                mAMB_bi = CShort(mSectionHashTable("AMB_bi"))
            End If
            Return mAMB_bi
        End Get
        Set(ByVal value As Short)
            mAMB_bi = value
            mSectionHashTable.Item("AMB_bi") = mAMB_bi
        End Set
    End Property


    ''' <summary>
    ''' Key AMB_pu, with a fallback of 2 when absent.
    ''' </summary>
    Property AMB_pu() As Short
        Get
            If mSectionHashTable("AMB_pu") Is Nothing Then
                mAMB_pu = 2
            Else
                mAMB_pu = CShort(mSectionHashTable("AMB_pu"))
            End If
            Return mAMB_pu
        End Get
        Set(ByVal value As Short)
            mAMB_pu = value
            mSectionHashTable.Item("AMB_pu") = mAMB_pu
        End Set
    End Property


    ''' <summary>
    ''' Key AMB_bk, with a fallback of 1 when absent.
    ''' </summary>
    Property AMB_bk() As Short
        Get
            If mSectionHashTable("AMB_bk") Is Nothing Then
                mAMB_bk = 1
            Else
                mAMB_bk = CShort(mSectionHashTable("AMB_bk"))
            End If
            Return mAMB_bk
        End Get
        Set(ByVal value As Short)
            mAMB_bk = value
            mSectionHashTable.Item("AMB_bk") = mAMB_bk
        End Set
    End Property


    ''' <summary>
    ''' Key AMB_cd, with a fallback of 1 when absent.
    ''' </summary>
    Property AMB_cd() As Short
        Get
            If mSectionHashTable("AMB_cd") Is Nothing Then
                mAMB_cd = 1
            Else
                mAMB_cd = CShort(mSectionHashTable("AMB_cd"))
            End If
            Return mAMB_cd
        End Get
        Set(ByVal value As Short)
            mAMB_cd = value
            mSectionHashTable.Item("AMB_cd") = mAMB_cd
        End Set
    End Property


    ''' <summary>
    ''' Key AMB_po, with a fallback of 1 when absent.
    ''' </summary>
    Property AMB_po() As Short
        Get
            If mSectionHashTable("AMB_po") Is Nothing Then
                mAMB_po = 1
            Else
                mAMB_po = CShort(mSectionHashTable("AMB_po"))
            End If
            Return mAMB_po
        End Get
        Set(ByVal value As Short)
            mAMB_po = value
            mSectionHashTable.Item("AMB_po") = mAMB_po
        End Set
    End Property


    ''' <summary>
    ''' Key AMB_pb, with a fallback of 2 when absent.
    ''' </summary>
    Property AMB_pb() As Short
        Get
            If mSectionHashTable("AMB_pb") Is Nothing Then
                mAMB_pb = 2
            Else
                mAMB_pb = CShort(mSectionHashTable("AMB_pb"))
            End If
            Return mAMB_pb
        End Get
        Set(ByVal value As Short)
            mAMB_pb = value
            mSectionHashTable.Item("AMB_pb") = mAMB_pb
        End Set
    End Property


    ''' <summary>
    ''' Key AMB_yb, with a fallback of 2 when absent.
    ''' </summary>
    Property AMB_yb() As Short
        Get
            If mSectionHashTable("AMB_yb") Is Nothing Then
                mAMB_yb = 2
            Else
                mAMB_yb = CShort(mSectionHashTable("AMB_yb"))
            End If
            Return mAMB_yb
        End Get
        Set(ByVal value As Short)
            mAMB_yb = value
            mSectionHashTable.Item("AMB_yb") = mAMB_yb
        End Set
    End Property


    ''' <summary>
    ''' Key AMB_cu, with a fallback of 2 when absent.
    ''' </summary>
    Property AMB_cu() As Short
        Get
            If mSectionHashTable("AMB_cu") Is Nothing Then
                mAMB_cu = 2
            Else
                mAMB_cu = CShort(mSectionHashTable("AMB_cu"))
            End If
            Return mAMB_cu
        End Get
        Set(ByVal value As Short)
            mAMB_cu = value
            mSectionHashTable.Item("AMB_cu") = mAMB_cu
        End Set
    End Property


    ''' <summary>
    ''' Key AMB_cf, with a fallback of 1 when absent.
    ''' </summary>
    Property AMB_cf() As Short
        Get
            If mSectionHashTable("AMB_cf") Is Nothing Then
                mAMB_cf = 1
            Else
                mAMB_cf = CShort(mSectionHashTable("AMB_cf"))
            End If
            Return mAMB_cf
        End Get
        Set(ByVal value As Short)
            mAMB_cf = value
            mSectionHashTable.Item("AMB_cf") = mAMB_cf
        End Set
    End Property


    ''' <summary>
    ''' Key AMB_cs, with a fallback of 2 when absent.
    ''' </summary>
    Property AMB_cs() As Short
        Get
            If mSectionHashTable("AMB_cs") Is Nothing Then
                mAMB_cs = 2
            Else
                mAMB_cs = CShort(mSectionHashTable("AMB_cs"))
            End If
            Return mAMB_cs
        End Get
        Set(ByVal value As Short)
            mAMB_cs = value
            mSectionHashTable.Item("AMB_cs") = mAMB_cs
        End Set
    End Property


    ''' <summary>
    ''' Key AMB_ni, with a fallback of 1 when absent.
    ''' </summary>
    Property AMB_ni() As Short
        Get
            If mSectionHashTable("AMB_ni") Is Nothing Then
                mAMB_ni = 1
            Else
                mAMB_ni = CShort(mSectionHashTable("AMB_ni"))
            End If
            Return mAMB_ni
        End Get
        Set(ByVal value As Short)
            mAMB_ni = value
            mSectionHashTable.Item("AMB_ni") = mAMB_ni
        End Set
    End Property


    ''' <summary>
    ''' Key AMB_si, with a fallback of 2 when absent.
    ''' </summary>
    Property AMB_si() As Short
        Get
            If mSectionHashTable("AMB_si") Is Nothing Then
                mAMB_si = 2
            Else
                mAMB_si = CShort(mSectionHashTable("AMB_si"))
            End If
            Return mAMB_si
        End Get
        Set(ByVal value As Short)
            mAMB_si = value
            mSectionHashTable.Item("AMB_si") = mAMB_si
        End Set
    End Property


    ''' <summary>
    ''' Key AMB_sn, with a fallback of 2 when absent.
    ''' </summary>
    Property AMB_sn() As Short
        Get
            If mSectionHashTable("AMB_sn") Is Nothing Then
                mAMB_sn = 2
            Else
                mAMB_sn = CShort(mSectionHashTable("AMB_sn"))
            End If
            Return mAMB_sn
        End Get
        Set(ByVal value As Short)
            mAMB_sn = value
            mSectionHashTable.Item("AMB_sn") = mAMB_sn
        End Set
    End Property


    ''' <summary>
    ''' Key AMB_sb, with a fallback of 2 when absent.
    ''' </summary>
    Property AMB_sb() As Short
        Get
            If mSectionHashTable("AMB_sb") Is Nothing Then
                mAMB_sb = 2
            Else
                mAMB_sb = CShort(mSectionHashTable("AMB_sb"))
            End If
            Return mAMB_sb
        End Get
        Set(ByVal value As Short)
            mAMB_sb = value
            mSectionHashTable.Item("AMB_sb") = mAMB_sb
        End Set
    End Property


    ''' <summary>
    ''' Key AMB_sc, with a fallback of 1 when absent.
    ''' </summary>
    Property AMB_sc() As Short
        Get
            If mSectionHashTable("AMB_sc") Is Nothing Then
                mAMB_sc = 1
            Else
                mAMB_sc = CShort(mSectionHashTable("AMB_sc"))
            End If
            Return mAMB_sc
        End Get
        Set(ByVal value As Short)
            mAMB_sc = value
            mSectionHashTable.Item("AMB_sc") = mAMB_sc
        End Set
    End Property


    ''' <summary>
    ''' Key AMB_dy, with a fallback of 2 when absent.
    ''' </summary>
    Property AMB_dy() As Short
        Get
            If mSectionHashTable("AMB_dy") Is Nothing Then
                mAMB_dy = 2
            Else
                mAMB_dy = CShort(mSectionHashTable("AMB_dy"))
            End If
            Return mAMB_dy
        End Get
        Set(ByVal value As Short)
            mAMB_dy = value
            mSectionHashTable.Item("AMB_dy") = mAMB_dy
        End Set
    End Property


    ''' <summary>
    ''' Key AMB_nd, with a fallback of 1 when absent.
    ''' </summary>
    Property AMB_nd() As Short
        Get
            If mSectionHashTable("AMB_nd") Is Nothing Then
                mAMB_nd = 1
            Else
                mAMB_nd = CShort(mSectionHashTable("AMB_nd"))
            End If
            Return mAMB_nd
        End Get
        Set(ByVal value As Short)
            mAMB_nd = value
            mSectionHashTable.Item("AMB_nd") = mAMB_nd
        End Set
    End Property


    ''' <summary>
    ''' Key AMB_nb, with a fallback of 1 when absent.
    ''' </summary>
    Property AMB_nb() As Short
        Get
            If mSectionHashTable("AMB_nb") Is Nothing Then
                mAMB_nb = 1
            Else
                mAMB_nb = CShort(mSectionHashTable("AMB_nb"))
            End If
            Return mAMB_nb
        End Get
        Set(ByVal value As Short)
            mAMB_nb = value
            mSectionHashTable.Item("AMB_nb") = mAMB_nb
        End Set
    End Property


    ''' <summary>
    ''' Key AMB_no, with a fallback of 1 when absent.
    ''' </summary>
    Property AMB_no() As Short
        Get
            If mSectionHashTable("AMB_no") Is Nothing Then
                mAMB_no = 1
            Else
                mAMB_no = CShort(mSectionHashTable("AMB_no"))
            End If
            Return mAMB_no
        End Get
        Set(ByVal value As Short)
            mAMB_no = value
            mSectionHashTable.Item("AMB_no") = mAMB_no
        End Set
    End Property


    ''' <summary>
    ''' Key AMB_th, with a fallback of 1 when absent.
    ''' </summary>
    Property AMB_th() As Short
        Get
            If mSectionHashTable("AMB_th") Is Nothing Then
                mAMB_th = 1
            Else
                mAMB_th = CShort(mSectionHashTable("AMB_th"))
            End If
            Return mAMB_th
        End Get
        Set(ByVal value As Short)
            mAMB_th = value
            mSectionHashTable.Item("AMB_th") = mAMB_th
        End Set
    End Property


    ''' <summary>
    ''' Key AMB_np, with a fallback of 1 when absent.
    ''' </summary>
    Property AMB_np() As Short
        Get
            If mSectionHashTable("AMB_np") Is Nothing Then
                mAMB_np = 1
            Else
                mAMB_np = CShort(mSectionHashTable("AMB_np"))
            End If
            Return mAMB_np
        End Get
        Set(ByVal value As Short)
            mAMB_np = value
            mSectionHashTable.Item("AMB_np") = mAMB_np
        End Set
    End Property


    ''' <summary>
    ''' Key AMB_ti, with a fallback of 2 when absent.
    ''' </summary>
    Property AMB_ti() As Short
        Get
            If mSectionHashTable("AMB_ti") Is Nothing Then
                mAMB_ti = 2
            Else
                mAMB_ti = CShort(mSectionHashTable("AMB_ti"))
            End If
            Return mAMB_ti
        End Get
        Set(ByVal value As Short)
            mAMB_ti = value
            mSectionHashTable.Item("AMB_ti") = mAMB_ti
        End Set
    End Property


    ''' <summary>
    ''' Key AMB_tc, with a fallback of 1 when absent.
    ''' </summary>
    Property AMB_tc() As Short
        Get
            If mSectionHashTable("AMB_tc") Is Nothing Then
                mAMB_tc = 1
            Else
                mAMB_tc = CShort(mSectionHashTable("AMB_tc"))
            End If
            Return mAMB_tc
        End Get
        Set(ByVal value As Short)
            mAMB_tc = value
            mSectionHashTable.Item("AMB_tc") = mAMB_tc
        End Set
    End Property


    ''' <summary>
    ''' Key AMB_tb, with a fallback of 1 when absent.
    ''' </summary>
    Property AMB_tb() As Short
        Get
            If mSectionHashTable("AMB_tb") Is Nothing Then
                mAMB_tb = 1
            Else
                mAMB_tb = CShort(mSectionHashTable("AMB_tb"))
            End If
            Return mAMB_tb
        End Get
        Set(ByVal value As Short)
            mAMB_tb = value
            mSectionHashTable.Item("AMB_tb") = mAMB_tb
        End Set
    End Property


    ''' <summary>
    ''' Key AMB_os, with a fallback of 1 when absent.
    ''' </summary>
    Property AMB_os() As Short
        Get
            If mSectionHashTable("AMB_os") Is Nothing Then
                mAMB_os = 1
            Else
                mAMB_os = CShort(mSectionHashTable("AMB_os"))
            End If
            Return mAMB_os
        End Get
        Set(ByVal value As Short)
            mAMB_os = value
            mSectionHashTable.Item("AMB_os") = mAMB_os
        End Set
    End Property


    ''' <summary>
    ''' Key AMB_in, the last AMB_ key, with a fallback of 1 when absent.
    ''' </summary>
    Property AMB_in() As Short
        Get
            If mSectionHashTable("AMB_in") Is Nothing Then
                mAMB_in = 1
            Else
                mAMB_in = CShort(mSectionHashTable("AMB_in"))
            End If
            Return mAMB_in
        End Get
        Set(ByVal value As Short)
            mAMB_in = value
            mSectionHashTable.Item("AMB_in") = mAMB_in
        End Set
    End Property


    ''' <summary>
    ''' Significant-figure count under ReaSigFig, 4 when absent. The value is only stored and
    ''' returned here; no range is enforced, so 0 or a negative Short is kept as given.
    ''' </summary>
    Property ReaSigFig() As Short
        Get
            If mSectionHashTable("ReaSigFig") Is Nothing Then
                mReaSigFig = 4
            Else
                mReaSigFig = CShort(mSectionHashTable("ReaSigFig"))
            End If
            Return mReaSigFig
        End Get
        Set(ByVal value As Short)
            mReaSigFig = value
            mSectionHashTable.Item("ReaSigFig") = mReaSigFig
        End Set
    End Property


    ''' <summary>
    ''' DensSigFig, 4 when absent, with the same unchecked range as ReaSigFig.
    ''' </summary>
    Property DensSigFig() As Short
        Get
            If mSectionHashTable("DensSigFig") Is Nothing Then
                mDensSigFig = 4
            Else
                mDensSigFig = CShort(mSectionHashTable("DensSigFig"))
            End If
            Return mDensSigFig
        End Get
        Set(ByVal value As Short)
            mDensSigFig = value
            mSectionHashTable.Item("DensSigFig") = mDensSigFig
        End Set
    End Property


    ''' <summary>
    ''' SolSigFig, 2 when absent, two fewer than the other two counts.
    ''' </summary>
    Property SolSigFig() As Short
        Get
            If mSectionHashTable("SolSigFig") Is Nothing Then
                mSolSigFig = 2
            Else
                mSolSigFig = CShort(mSectionHashTable("SolSigFig"))
            End If
            Return mSolSigFig
        End Get
        Set(ByVal value As Short)
            mSolSigFig = value
            mSectionHashTable.Item("SolSigFig") = mSolSigFig
        End Set
    End Property


    ''' <summary>
    ''' Unlike most flags above, this one reads True when its key is absent.
    ''' </summary>
    Property SetMWto2Places() As Boolean
        Get
            If mSectionHashTable("SetMWto2Places") Is Nothing Then
                mSetMWto2Places = True
            Else
                mSetMWto2Places = CBool(mSectionHashTable("SetMWto2Places"))
            End If
            Return mSetMWto2Places
        End Get
        Set(ByVal value As Boolean)
            mSetMWto2Places = value
            mSectionHashTable.Item("SetMWto2Places") = mSetMWto2Places
        End Set
    End Property


    ''' <summary>
    ''' The only spell-check flag in this group that defaults to False; the ten that follow all
    ''' default to True.
    ''' </summary>
    Property IgnoreCapitalizedWords() As Boolean
        Get
            If mSectionHashTable("IgnoreCapitalizedWords") Is Nothing Then
                mIgnoreCapitalizedWords = False
            Else
                mIgnoreCapitalizedWords = CBool(mSectionHashTable("IgnoreCapitalizedWords"))
            End If
            Return mIgnoreCapitalizedWords
        End Get
        Set(ByVal value As Boolean)
            mIgnoreCapitalizedWords = value
            mSectionHashTable.Item("IgnoreCapitalizedWords") = mIgnoreCapitalizedWords
        End Set
    End Property


    ''' <summary>
    ''' Key IgnoreAllCapsWords, True when absent.
    ''' </summary>
    Property IgnoreAllCapsWords() As Boolean
        Get
            If mSectionHashTable("IgnoreAllCapsWords") Is Nothing Then
                mIgnoreAllCapsWords = True
            Else
                mIgnoreAllCapsWords = CBool(mSectionHashTable("IgnoreAllCapsWords"))
            End If
            Return mIgnoreAllCapsWords
        End Get
        Set(ByVal value As Boolean)
            mIgnoreAllCapsWords = value
            mSectionHashTable.Item("IgnoreAllCapsWords") = mIgnoreAllCapsWords
        End Set
    End Property


    ''' <summary>
    ''' Key IgnoreWordsWithDigits, True when absent.
    ''' </summary>
    Property IgnoreWordsWithDigits() As Boolean
        Get
            If mSectionHashTable("IgnoreWordsWithDigits") Is Nothing Then
                mIgnoreWordsWithDigits = True
            Else
                mIgnoreWordsWithDigits = CBool(mSectionHashTable("IgnoreWordsWithDigits"))
            End If
            Return mIgnoreWordsWithDigits
        End Get
        Set(ByVal value As Boolean)
            mIgnoreWordsWithDigits = value
            mSectionHashTable.Item("IgnoreWordsWithDigits") = mIgnoreWordsWithDigits
        End Set
    End Property


    ''' <summary>
    ''' Key IgnoreMixedCaseWords, True when absent.
    ''' </summary>
    Property IgnoreMixedCaseWords() As Boolean
        Get
            If mSectionHashTable("IgnoreMixedCaseWords") Is Nothing Then
                mIgnoreMixedCaseWords = True
            Else
                mIgnoreMixedCaseWords = CBool(mSectionHashTable("IgnoreMixedCaseWords"))
            End If
            Return mIgnoreMixedCaseWords
        End Get
        Set(ByVal value As Boolean)
            mIgnoreMixedCaseWords = value
            mSectionHashTable.Item("IgnoreMixedCaseWords") = mIgnoreMixedCaseWords
        End Set
    End Property


    ''' <summary>
    ''' Key IgnoreDomainNames, True when absent.
    ''' </summary>
    Property IgnoreDomainNames() As Boolean
        Get
            If mSectionHashTable("IgnoreDomainNames") Is Nothing Then
                mIgnoreDomainNames = True
            Else
                mIgnoreDomainNames = CBool(mSectionHashTable("IgnoreDomainNames"))
            End If
            Return mIgnoreDomainNames
        End Get
        Set(ByVal value As Boolean)
            mIgnoreDomainNames = value
            mSectionHashTable.Item("IgnoreDomainNames") = mIgnoreDomainNames
        End Set
    End Property


    ''' <summary>
    ''' Key CatchDoubledWords, True when absent.
    ''' </summary>
    Property CatchDoubledWords() As Boolean
        Get
            If mSectionHashTable("CatchDoubledWords") Is Nothing Then
                mCatchDoubledWords = True
            Else
                mCatchDoubledWords = CBool(mSectionHashTable("CatchDoubledWords"))
            End If
            Return mCatchDoubledWords
        End Get
        Set(ByVal value As Boolean)
            mCatchDoubledWords = value
            mSectionHashTable.Item("CatchDoubledWords") = mCatchDoubledWords
        End Set
    End Property


    ''' <summary>
    ''' Key CaseSensitive, True when absent. Storing False here changes only the stored flag; the
    ''' key lookups in this class do not depend on it.
    ''' </summary>
    Property CaseSensitive() As Boolean
        Get
            If mSectionHashTable("CaseSensitive") Is Nothing Then
                mCaseSensitive = True
            Else
                mCaseSensitive = CBool(mSectionHashTable("CaseSensitive"))
            End If
            Return mCaseSensitive
        End Get
        Set(ByVal value As Boolean)
            mCaseSensitive = value
            mSectionHashTable.Item("CaseSensitive") = mCaseSensitive
        End Set
    End Property


    ''' <summary>
    ''' Key AutoCorrect, True when absent.
    ''' </summary>
    Property AutoCorrect() As Boolean
        Get
            If mSectionHashTable("AutoCorrect") Is Nothing Then
                mAutoCorrect = True
            Else
                mAutoCorrect = CBool(mSectionHashTable("AutoCorrect"))
            End If
            Return mAutoCorrect
        End Get
        Set(ByVal value As Boolean)
            mAutoCorrect = value
            mSectionHashTable.Item("AutoCorrect") = mAutoCorrect
        End Set
    End Property


    ''' <summary>
    ''' Key PhoneticSuggestions, True when absent.
    ''' </summary>
    Property PhoneticSuggestions() As Boolean
        Get
            If mSectionHashTable("PhoneticSuggestions") Is Nothing Then
                mPhoneticSuggestions = True
            Else
                mPhoneticSuggestions = CBool(mSectionHashTable("PhoneticSuggestions"))
            End If
            Return mPhoneticSuggestions
        End Get
        Set(ByVal value As Boolean)
            mPhoneticSuggestions = value
            mSectionHashTable.Item("PhoneticSuggestions") = mPhoneticSuggestions
        End Set
    End Property


    ''' <summary>
    ''' Key TypographicalSuggestions, True when absent.
    ''' </summary>
    Property TypographicalSuggestions() As Boolean
        Get
            If mSectionHashTable("TypographicalSuggestions") Is Nothing Then
                mTypographicalSuggestions = True
            Else
                mTypographicalSuggestions = CBool(mSectionHashTable("TypographicalSuggestions"))
            End If
            Return mTypographicalSuggestions
        End Get
        Set(ByVal value As Boolean)
            mTypographicalSuggestions = value
            mSectionHashTable.Item("TypographicalSuggestions") = mTypographicalSuggestions
        End Set
    End Property


    ''' <summary>
    ''' Key SuggestSplitWords, True when absent.
    ''' </summary>
    Property SuggestSplitWords() As Boolean
        Get
            If mSectionHashTable("SuggestSplitWords") Is Nothing Then
                mSuggestSplitWords = True
            Else
                mSuggestSplitWords = CBool(mSectionHashTable("SuggestSplitWords"))
            End If
            Return mSuggestSplitWords
        End Get
        Set(ByVal value As Boolean)
            mSuggestSplitWords = value
            mSectionHashTable.Item("SuggestSplitWords") = mSuggestSplitWords
        End Set
    End Property


    ''' <summary>
    ''' Integer margin that reads 50 when absent. CInt rounds a fractional stored value half to
    ''' even, so 50.5 becomes 50, and it throws OverflowException beyond the Int32 range.
    ''' </summary>
    Property MarginLeft() As Integer
        Get
            If mSectionHashTable("MarginLeft") Is Nothing Then
                mMarginLeft = 50
            Else
                mMarginLeft = CInt(mSectionHashTable("MarginLeft"))
            End If
            Return mMarginLeft
        End Get
        Set(ByVal value As Integer)
            mMarginLeft = value
            mSectionHashTable.Item("MarginLeft") = mMarginLeft
        End Set
    End Property


    ''' <summary>
    ''' Right margin, 50 when absent, read and written independently of the left margin.
    ''' </summary>
    Property MarginRight() As Integer
        Get
            If mSectionHashTable("MarginRight") Is Nothing Then
                mMarginRight = 50
            Else
                mMarginRight = CInt(mSectionHashTable("MarginRight"))
            End If
            Return mMarginRight
        End Get
        Set(ByVal value As Integer)
            mMarginRight = value
            mSectionHashTable.Item("MarginRight") = mMarginRight
        End Set
    End Property


    ''' <summary>
    ''' Top margin, 50 when absent.
    ''' </summary>
    Property MarginTop() As Integer
        Get
            If mSectionHashTable("MarginTop") Is Nothing Then
                mMarginTop = 50
            Else
                mMarginTop = CInt(mSectionHashTable("MarginTop"))
            End If
            Return mMarginTop
        End Get
        Set(ByVal value As Integer)
            mMarginTop = value
            mSectionHashTable.Item("MarginTop") = mMarginTop
        End Set
    End Property


    ''' <summary>
    ''' Bottom margin, 50 when absent.
    ''' </summary>
    Property MarginBottom() As Integer
        Get
            If mSectionHashTable("MarginBottom") Is Nothing Then
                mMarginBottom = 50
            Else
                mMarginBottom = CInt(mSectionHashTable("MarginBottom"))
            End If
            Return mMarginBottom
        End Get
        Set(ByVal value As Integer)
            mMarginBottom = value
            mSectionHashTable.Item("MarginBottom") = mMarginBottom
        End Set
    End Property


    ''' <summary>
    ''' Paper height, 1100 when absent. It is not swapped with the width when OrientationLandscape
    ''' is True; the class keeps the two values as stored.
    ''' </summary>
    Property PaperSizeHeight() As Integer
        Get
            If mSectionHashTable("PaperSizeHeight") Is Nothing Then
                mPaperSizeHeight = 1100
            Else
                mPaperSizeHeight = CInt(mSectionHashTable("PaperSizeHeight"))
            End If
            Return mPaperSizeHeight
        End Get
        Set(ByVal value As Integer)
            mPaperSizeHeight = value
            mSectionHashTable.Item("PaperSizeHeight") = mPaperSizeHeight
        End Set
    End Property


    ''' <summary>
    ''' Paper width, 850 when absent, so the default page is taller than it is wide.
    ''' </summary>
    Property PaperSizeWidth() As Integer
        Get
            If mSectionHashTable("PaperSizeWidth") Is Nothing Then
                mPaperSizeWidth = 850
            Else
                mPaperSizeWidth = CInt(mSectionHashTable("PaperSizeWidth"))
            End If
            Return mPaperSizeWidth
        End Get
        Set(ByVal value As Integer)
            mPaperSizeWidth = value
            mSectionHashTable.Item("PaperSizeWidth") = mPaperSizeWidth
        End Set
    End Property


    ''' <summary>
    ''' False when absent, which matches the default paper being taller than it is wide.
    ''' </summary>
    Property OrientationLandscape() As Boolean
        Get
            If mSectionHashTable("OrientationLandscape") Is Nothing Then
                mOrientationLandscape = False
            Else
                mOrientationLandscape = CBool(mSectionHashTable("OrientationLandscape"))
            End If
            Return mOrientationLandscape
        End Get
        Set(ByVal value As Boolean)
            mOrientationLandscape = value
            mSectionHashTable.Item("OrientationLandscape") = mOrientationLandscape
        End Set
    End Property


    ''' <summary>
    ''' Kept as text; when absent it reads as the one-character string "1" rather than a number.
    ''' </summary>
    Property PaperSizeKind() As String
        Get
            If mSectionHashTable("PaperSizeKind") Is Nothing Then
                mPaperSizeKind = "1"
            Else
                mPaperSizeKind = CStr(mSectionHashTable("PaperSizeKind"))
            End If
            Return mPaperSizeKind
        End Get
        Set(ByVal value As String)
            mPaperSizeKind = value
            mSectionHashTable.Item("PaperSizeKind") = mPaperSizeKind
        End Set
    End Property


    ''' <summary>
    ''' First of four recent-file slots, empty string when unset. The setter stores Nothing as
    ''' given, and a later read then falls back to empty.
    ''' </summary>
    Property FileNameList1() As String
        Get
            If mSectionHashTable("FileNameList1") Is Nothing Then
                mFileNameList1 = ""
            Else
                mFileNameList1 = CStr(mSectionHashTable("FileNameList1"))
            End If
            Return mFileNameList1
        End Get
        Set(ByVal value As String)
            mFileNameList1 = value
            mSectionHashTable.Item("FileNameList1") = mFileNameList1
        End Set
    End Property


    ''' <summary>
    ''' Second file slot, with the same empty-string fallback.
    ''' </summary>
    Property FileNameList2() As String
        Get
            If mSectionHashTable("FileNameList2") Is Nothing Then
                mFileNameList2 = ""
            Else
                mFileNameList2 = CStr(mSectionHashTable("FileNameList2"))
            End If
            Return mFileNameList2
        End Get
        Set(ByVal value As String)
            mFileNameList2 = value
            mSectionHashTable.Item("FileNameList2") = mFileNameList2
        End Set
    End Property


    ''' <summary>
    ''' Third file slot, with the same empty-string fallback.
    ''' </summary>
    Property FileNameList3() As String
        Get
            If mSectionHashTable("FileNameList3") Is Nothing Then
                mFileNameList3 = ""
            Else
                mFileNameList3 = CStr(mSectionHashTable("FileNameList3"))
            End If
            Return mFileNameList3
        End Get
        Set(ByVal value As String)
            mFileNameList3 = value
            mSectionHashTable.Item("FileNameList3") = mFileNameList3
        End Set
    End Property


    ''' <summary>
    ''' Fourth and last file slot; no fifth slot exists.
    ''' </summary>
    Property FileNameList4() As String
        Get
            If mSectionHashTable("FileNameList4") Is Nothing Then
                mFileNameList4 = ""
            Else
                mFileNameList4 = CStr(mSectionHashTable("FileNameList4"))
            End If
            Return mFileNameList4
        End Get
        Set(ByVal value As String)
            mFileNameList4 = value
            mSectionHashTable.Item("FileNameList4") = mFileNameList4
        End Set
    End Property

    ''' <summary>
    ''' Count of launch applications, 1 when absent. Nothing in this class ties it to the indexes
    ''' used with LaunchAppFullPath or LaunchAppMenuText.
    ''' </summary>
    Property NoOfLaunchApps() As Integer
        Get
            If mSectionHashTable("NoOfLaunchApps") Is Nothing Then
                mNoOfLaunchApps = 1
            Else
                mNoOfLaunchApps = CInt(mSectionHashTable("NoOfLaunchApps"))
            End If
            Return mNoOfLaunchApps
        End Get
        Set(ByVal value As Integer)
            mNoOfLaunchApps = value
            mSectionHashTable.Item("NoOfLaunchApps") = mNoOfLaunchApps
        End Set
    End Property

    ''' <summary>
    ''' Default indexed property, so instance(i) reads or writes it. The key is "LaunchAppFullPath"
    ''' followed by the index; index 3 gives "LaunchAppFullPath3". Any index without a key reads as
    ''' "Calc", so every unset slot reports the same program.
    ''' </summary>
    Default Property LaunchAppFullPath(ByVal index As Integer) As String
        Get
            ' GetKeyName is called again in the Else branch and in the setter, rebuilding the
            ' identical key each time. The last argument selects the name-plus-index form with no
            ' page prefix.
            If mSectionHashTable(GetKeyName(index, False, "LaunchAppFullPath", True)) Is Nothing Then
                mLaunchAppFullPath = "Calc"
            Else
                mLaunchAppFullPath = CStr(mSectionHashTable(GetKeyName(index, False, "LaunchAppFullPath", True)))
            End If
            Return mLaunchAppFullPath
        End Get
        Set(ByVal value As String)
            mLaunchAppFullPath = value
            mSectionHashTable.Item(GetKeyName(index, False, "LaunchAppFullPath", True)) = mLaunchAppFullPath
        End Set
    End Property


    ''' <summary>
    ''' Menu label for launch slot i, stored under "LaunchAppMenuText" followed by i, for example
    ''' "LaunchAppMenuText1". An unset slot reads "Calculator", pairing with the "Calc" fallback of
    ''' LaunchAppFullPath.
    ''' </summary>
    Property LaunchAppMenuText(ByVal index As Integer) As String
        Get
            If mSectionHashTable(GetKeyName(index, False, "LaunchAppMenuText", True)) Is Nothing Then
                mLaunchAppMenuText = "Calculator"
            Else
                mLaunchAppMenuText = CStr(mSectionHashTable(GetKeyName(index, False, "LaunchAppMenuText", True)))
            End If
            Return mLaunchAppMenuText
        End Get
        Set(ByVal value As String)
            mLaunchAppMenuText = value
            mSectionHashTable.Item(GetKeyName(index, False, "LaunchAppMenuText", True)) = mLaunchAppMenuText
        End Set
    End Property


    ''' <summary>
    ''' Key InsertionsAsText, False when absent.
    ''' </summary>
    Property InsertionsAsText() As Boolean
        Get
            If mSectionHashTable("InsertionsAsText") Is Nothing Then
                mInsertionsAsText = False
            Else
                mInsertionsAsText = CBool(mSectionHashTable("InsertionsAsText"))
            End If
            Return mInsertionsAsText
        End Get
        Set(ByVal value As Boolean)
            mInsertionsAsText = value
            mSectionHashTable.Item("InsertionsAsText") = mInsertionsAsText
        End Set
    End Property

    ''' <summary>
    ''' Gives direct access to the outer table, for example to fill it or replace it wholesale.
    ''' </summary>
    Property ConfigHashTables() As Hashtable
        Get
            Return mConfigHashTable
        End Get
        Set(ByVal value As Hashtable)
            ' This swaps the outer table but leaves mSectionHashTable pointing at the previous
            ' section table. Assigning SectionName afterwards binds the current section to the new
            ' outer table.
            mConfigHashTable = value
        End Set
    End Property

    ''' <summary>
    ''' Switching sections: reads and writes through every property move to the named section's
    ''' table.
    ''' </summary>
    Property SectionName() As String
        Get
            Return mSectionName
        End Get
        Set(ByVal value As String)
            ' The name is normalized first so that the lookup below and the stored name match the
            ' key the constructor would have used.
            value = FileNameToSectionName(value)
            mSectionName = value
            ' A fresh table is made on every set but kept only when the name is new. For an
            ' existing name it is dropped in favour of the stored table.
            Dim NewHashTable As New Hashtable
            mSectionHashTable = NewHashTable
            ' Item returns Nothing for a missing key, so this branch registers the new section. A
            ' name already present rebinds to its stored table, so switching back to an earlier
            ' section keeps its values.
            If mConfigHashTable.Item(mSectionName) Is Nothing Then
                AddingNewSection = True
                mConfigHashTable.Add(mSectionName, mSectionHashTable)
            Else
                mSectionHashTable = DirectCast(mConfigHashTable.Item(mSectionName), Hashtable)
            End If
        End Set
    End Property

    ''' <summary>
    ''' Raw access to the current section's key/value pairs.
    ''' </summary>
    Property SectionHashTable() As Hashtable
        Get
            Return mSectionHashTable
        End Get
        Set(ByVal value As Hashtable)
            ' Replaces the current table without adding it to mConfigHashTable. Values set through
            ' properties afterwards are written to file only if this table is also stored in the
            ' outer table.
            mSectionHashTable = value
        End Set
    End Property

    ''' <summary>
    ''' Main window top, stored under "Application.Top", 74 when absent.
    ''' </summary>
    Property AppTop() As Integer
        Get
            If mSectionHashTable("Application.Top") Is Nothing Then
                mAppTop = 74
            Else
                mAppTop = CInt(mSectionHashTable("Application.Top"))
            End If
            Return mAppTop
        End Get
        Set(ByVal value As Integer)
            mAppTop = value
            mSectionHashTable.Item("Application.Top") = mAppTop
        End Set
    End Property


    ''' <summary>
    ''' Main window left, 70 when absent.
    ''' </summary>
    Property AppLeft() As Integer
        Get
            If mSectionHashTable("Application.Left") Is Nothing Then
                mAppLeft = 70
            Else
                mAppLeft = CInt(mSectionHashTable("Application.Left"))
            End If
            Return mAppLeft
        End Get
        Set(ByVal value As Integer)
            mAppLeft = value
            mSectionHashTable.Item("Application.Left") = mAppLeft
        End Set
    End Property


    ''' <summary>
    ''' Main window height, 1058 when absent.
    ''' </summary>
    Property AppHeight() As Integer
        Get
            If mSectionHashTable("Application.Height") Is Nothing Then
                mAppHeight = 1058
            Else
                mAppHeight = CInt(mSectionHashTable("Application.Height"))
            End If
            Return mAppHeight
        End Get
        Set(ByVal value As Integer)
            mAppHeight = value
            mSectionHashTable.Item("Application.Height") = mAppHeight
        End Set
    End Property


    ''' <summary>
    ''' Main window width, 1512 when absent.
    ''' </summary>
    Property AppWidth() As Integer
        Get
            If mSectionHashTable("Application.Width") Is Nothing Then
                mAppWidth = 1512
            Else
                mAppWidth = CInt(mSectionHashTable("Application.Width"))
            End If
            Return mAppWidth
        End Get
        Set(ByVal value As Integer)
            mAppWidth = value
            mSectionHashTable.Item("Application.Width") = mAppWidth
        End Set
    End Property


    ''' <summary>
    ''' Defaults to FormWindowState.Normal. The stored object is converted with CType, and a value
    ''' that does not convert to the enum throws InvalidCastException.
    ''' </summary>
    Property AppWindowState() As FormWindowState
        Get
            If mSectionHashTable("Application.WindowState") Is Nothing Then
                mAppWindowState = FormWindowState.Normal
            Else
                mAppWindowState = CType(mSectionHashTable("Application.WindowState"), FormWindowState)
            End If
            Return mAppWindowState
        End Get
        Set(ByVal value As FormWindowState)
            mAppWindowState = value
            mSectionHashTable.Item("Application.WindowState") = mAppWindowState
        End Set
    End Property


    ''' <summary>
    ''' Count of reactant pages, 1 when absent. The indexed page properties below do not check an
    ''' index against it.
    ''' </summary>
    Property NoOfReactantPages() As Integer
        Get
            If mSectionHashTable("NoOfReactantPages") Is Nothing Then
                mNoOfReactantPages = 1
            Else
                mNoOfReactantPages = CInt(mSectionHashTable("NoOfReactantPages"))
            End If
            Return mNoOfReactantPages
        End Get
        Set(ByVal value As Integer)
            mNoOfReactantPages = value
            mSectionHashTable.Item("NoOfReactantPages") = mNoOfReactantPages
        End Set
    End Property


    ''' <summary>
    ''' The key comes from GetKeyName(index, True, "Top"), so index 2 gives "ReactantPage2.Top".
    ''' Every page index without a key reads 264, so unsaved pages all share one position.
    ''' </summary>
    Property ReactantPageTop(ByVal index As Integer) As Integer
        Get
            If mSectionHashTable(GetKeyName(index, True, "Top")) Is Nothing Then
                mReactantPageTop = 264
            Else
                mReactantPageTop = CInt(mSectionHashTable(GetKeyName(index, True, "Top")))
            End If
            Return mReactantPageTop
        End Get
        Set(ByVal value As Integer)
            mReactantPageTop = value
            mSectionHashTable.Item(GetKeyName(index, True, "Top")) = mReactantPageTop
        End Set
    End Property


    ''' <summary>
    ''' Left edge for reactant page index, under ReactantPage&lt;n&gt;.Left; 0 when absent.
    ''' </summary>
    Property ReactantPageLeft(ByVal index As Integer) As Integer
        Get
            If mSectionHashTable(GetKeyName(index, True, "Left")) Is Nothing Then
                mReactantPageLeft = 0
            Else
                mReactantPageLeft = CInt(mSectionHashTable(GetKeyName(index, True, "Left")))
            End If
            Return mReactantPageLeft
        End Get
        Set(ByVal value As Integer)
            mReactantPageLeft = value
            mSectionHashTable.Item(GetKeyName(index, True, "Left")) = mReactantPageLeft
        End Set
    End Property


    ''' <summary>
    ''' Height for reactant page index, under ReactantPage&lt;n&gt;.Height; 428 when absent.
    ''' </summary>
    Property ReactantPageHeight(ByVal index As Integer) As Integer
        Get
            If mSectionHashTable(GetKeyName(index, True, "Height")) Is Nothing Then
                mReactantPageHeight = 428
            Else
                mReactantPageHeight = CInt(mSectionHashTable(GetKeyName(index, True, "Height")))
            End If
            Return mReactantPageHeight
        End Get
        Set(ByVal value As Integer)
            mReactantPageHeight = value
            mSectionHashTable.Item(GetKeyName(index, True, "Height")) = mReactantPageHeight
        End Set
    End Property


    ''' <summary>
    ''' Width for reactant page index, under ReactantPage&lt;n&gt;.Width; 640 when absent, the same
    ''' as the product page default.
    ''' </summary>
    Property ReactantPageWidth(ByVal index As Integer) As Integer
        Get
            If mSectionHashTable(GetKeyName(index, True, "Width")) Is Nothing Then
                mReactantPageWidth = 640
            Else
                mReactantPageWidth = CInt(mSectionHashTable(GetKeyName(index, True, "Width")))
            End If
            Return mReactantPageWidth
        End Get
        Set(ByVal value As Integer)
            mReactantPageWidth = value
            mSectionHashTable.Item(GetKeyName(index, True, "Width")) = mReactantPageWidth
        End Set
    End Property


    ''' <summary>
    ''' Window state for reactant page index, under ReactantPage&lt;n&gt;.WindowState; Normal when
    ''' absent, converted back with CType like AppWindowState.
    ''' </summary>
    Property ReactantPageWindowState(ByVal index As Integer) As FormWindowState
        Get
            If mSectionHashTable(GetKeyName(index, True, "WindowState")) Is Nothing Then
                mReactantPageWindowState = FormWindowState.Normal
            Else
                mReactantPageWindowState = CType(mSectionHashTable(GetKeyName(index, True, "WindowState")), FormWindowState)
            End If
            Return mReactantPageWindowState
        End Get
        Set(ByVal value As FormWindowState)
            mReactantPageWindowState = value
            mSectionHashTable.Item(GetKeyName(index, True, "WindowState")) = mReactantPageWindowState
        End Set
    End Property


    ''' <summary>
    ''' Count of product pages, 1 when absent, independent of the reactant count.
    ''' </summary>
    Property NoOfProductPages() As Integer
        Get
            If mSectionHashTable("NoOfProductPages") Is Nothing Then
                mNoOfProductPages = 1
            Else
                mNoOfProductPages = CInt(mSectionHashTable("NoOfProductPages"))
            End If
            Return mNoOfProductPages
        End Get
        Set(ByVal value As Integer)
            mNoOfProductPages = value
            mSectionHashTable.Item("NoOfProductPages") = mNoOfProductPages
        End Set
    End Property


    ''' <summary>
    ''' Passing False for IsReactant gives keys such as "ProductPage1.Top". Every unsaved product
    ''' page reads 689.
    ''' </summary>
    Property ProductPageTop(ByVal index As Integer) As Integer
        Get
            If mSectionHashTable(GetKeyName(index, False, "Top")) Is Nothing Then
                mProductPageTop = 689
            Else
                mProductPageTop = CInt(mSectionHashTable(GetKeyName(index, False, "Top")))
            End If
            Return mProductPageTop
        End Get
        Set(ByVal value As Integer)
            mProductPageTop = value
            mSectionHashTable.Item(GetKeyName(index, False, "Top")) = mProductPageTop
        End Set
    End Property


    ''' <summary>
    ''' Left edge for product page index, 0 when absent.
    ''' </summary>
    Property ProductPageLeft(ByVal index As Integer) As Integer
        Get
            If mSectionHashTable(GetKeyName(index, False, "Left")) Is Nothing Then
                mProductPageLeft = 0
            Else
                mProductPageLeft = CInt(mSectionHashTable(GetKeyName(index, False, "Left")))
            End If
            Return mProductPageLeft
        End Get
        Set(ByVal value As Integer)
            mProductPageLeft = value
            mSectionHashTable.Item(GetKeyName(index, False, "Left")) = mProductPageLeft
        End Set
    End Property


    ''' <summary>
    ''' Height for product page index, 176 when absent.
    ''' </summary>
    Property ProductPageHeight(ByVal index As Integer) As Integer
        Get
            If mSectionHashTable(GetKeyName(index, False, "Height")) Is Nothing Then
                mProductPageHeight = 176
            Else
                mProductPageHeight = CInt(mSectionHashTable(GetKeyName(index, False, "Height")))
            End If
            Return mProductPageHeight
        End Get
        Set(ByVal value As Integer)
            mProductPageHeight = value
            mSectionHashTable.Item(GetKeyName(index, False, "Height")) = mProductPageHeight
        End Set
    End Property


    ''' <summary>
    ''' Width for product page index, 640 when absent.
    ''' </summary>
    Property ProductPageWidth(ByVal index As Integer) As Integer
        Get
            If mSectionHashTable(GetKeyName(index, False, "Width")) Is Nothing Then
                mProductPageWidth = 640
            Else
                mProductPageWidth = CInt(mSectionHashTable(GetKeyName(index, False, "Width")))
            End If
            Return mProductPageWidth
        End Get
        Set(ByVal value As Integer)
            mProductPageWidth = value
            mSectionHashTable.Item(GetKeyName(index, False, "Width")) = mProductPageWidth
        End Set
    End Property


    ''' <summary>
    ''' Window state for product page index, Normal when absent.
    ''' </summary>
    Property ProductPageWindowState(ByVal index As Integer) As FormWindowState
        Get
            If mSectionHashTable(GetKeyName(index, False, "WindowState")) Is Nothing Then
                mProductPageWindowState = FormWindowState.Normal
            Else
                mProductPageWindowState = CType(mSectionHashTable(GetKeyName(index, False, "WindowState")), FormWindowState)
            End If
            Return mProductPageWindowState
        End Get
        Set(ByVal value As FormWindowState)
            mProductPageWindowState = value
            mSectionHashTable.Item(GetKeyName(index, False, "WindowState")) = mProductPageWindowState
        End Set
    End Property


    ''' <summary>
    ''' Builds a table key in one of two forms. Page form: (3, True, "Width") gives
    ''' "ReactantPage3.Width" and (0, False, "Top") gives "ProductPage0.Top". With NotReaProPage
    ''' True, IsReactant is ignored and the name is followed directly by the index: (2, x,
    ''' "LaunchAppMenuText", True) gives "LaunchAppMenuText2".
    ''' </summary>
    Private Function GetKeyName(ByVal Index As Integer, _
                                ByVal IsReactant As Boolean, _
                                ByVal PropertyName As String, Optional ByVal NotReaProPage As Boolean = False) As String
        Dim Temp As StringBuilder
        ' The double negative means the default call (NotReaProPage False) takes the page-prefixed
        ' branch.
        If Not NotReaProPage Then
            If IsReactant Then
                Temp = New StringBuilder("ReactantPage")
            Else
                Temp = New StringBuilder("ProductPage")
            End If

            ' CStr keeps a minus sign on a negative index, so -1 gives "ReactantPage-1.Top". No
            ' range check is made, so any Integer yields some key.
            Temp.Append(CStr(Index))
            Temp.Append(".")
            Temp.Append(PropertyName)
        Else
            ' This form has no separator, so the name must not end in a digit or keys could
            ' coincide: name "A1" with index 2 and name "A" with index 12 both give "A12".
            Temp = New StringBuilder(PropertyName)
            Temp.Append(CStr(Index))
        End If

        Return Temp.ToString

    End Function

    ''' <summary>
    ''' Structure window top, stored under "Graphic_Structure.Top", 0 when absent.
    ''' </summary>
    Property StructurePageTop() As Integer
        Get
            If mSectionHashTable("Graphic_Structure.Top") Is Nothing Then
                mStructurePageTop = 0
            Else
                mStructurePageTop = CInt(mSectionHashTable("Graphic_Structure.Top"))
            End If
            Return mStructurePageTop
        End Get
        Set(ByVal value As Integer)
            mStructurePageTop = value
            mSectionHashTable.Item("Graphic_Structure.Top") = mStructurePageTop
        End Set
    End Property


    ''' <summary>
    ''' Structure window left, 0 when absent.
    ''' </summary>
    Property StructurePageLeft() As Integer
        Get
            If mSectionHashTable("Graphic_Structure.Left") Is Nothing Then
                mStructurePageLeft = 0
            Else
                mStructurePageLeft = CInt(mSectionHashTable("Graphic_Structure.Left"))
            End If
            Return mStructurePageLeft
        End Get
        Set(ByVal value As Integer)
            mStructurePageLeft = value
            mSectionHashTable.Item("Graphic_Structure.Left") = mStructurePageLeft
        End Set
    End Property


    ''' <summary>
    ''' Structure window height, 265 when absent.
    ''' </summary>
    Property StructurePageHeight() As Integer
        Get
            If mSectionHashTable("Graphic_Structure.Height") Is Nothing Then
                mStructurePageHeight = 265
            Else
                mStructurePageHeight = CInt(mSectionHashTable("Graphic_Structure.Height"))
            End If
            Return mStructurePageHeight
        End Get
        Set(ByVal value As Integer)
            mStructurePageHeight = value
            mSectionHashTable.Item("Graphic_Structure.Height") = mStructurePageHeight
        End Set
    End Property

    ''' <summary>
    ''' Structure window width, 640 when absent.
    ''' </summary>
    Property StructurePageWidth() As Integer
        Get
            If mSectionHashTable("Graphic_Structure.Width") Is Nothing Then
                mStructurePageWidth = 640
            Else
                mStructurePageWidth = CInt(mSectionHashTable("Graphic_Structure.Width"))
            End If
            Return mStructurePageWidth
        End Get
        Set(ByVal value As Integer)
            mStructurePageWidth = value
            mSectionHashTable.Item("Graphic_Structure.Width") = mStructurePageWidth
        End Set
    End Property

    ''' <summary>
    ''' Structure window state, Normal when absent.
    ''' </summary>
    Property StructurePageWindowState() As FormWindowState
        Get
            If mSectionHashTable("Graphic_Structure.WindowState") Is Nothing Then
                mStructurePageWindowState = FormWindowState.Normal
            Else
                mStructurePageWindowState = CType(mSectionHashTable("Graphic_Structure.WindowState"), FormWindowState)
            End If
            Return mStructurePageWindowState
        End Get
        Set(ByVal value As FormWindowState)
            mStructurePageWindowState = value
            mSectionHashTable.Item("Graphic_Structure.WindowState") = mStructurePageWindowState
        End Set
    End Property

    ''' <summary>
    ''' Reads True when absent, so the structure window counts as shown until a False is stored.
    ''' </summary>
    Property StructurePageVisible() As Boolean
        Get
            If mSectionHashTable("Graphic_Structure.Visible") Is Nothing Then
                mStructurePageVisible = True
            Else
                mStructurePageVisible = CBool(mSectionHashTable("Graphic_Structure.Visible"))
            End If
            Return mStructurePageVisible
        End Get
        Set(ByVal value As Boolean)
            mStructurePageVisible = value
            mSectionHashTable.Item("Graphic_Structure.Visible") = mStructurePageVisible
        End Set
    End Property


    ''' <summary>
    ''' Picture window top, under "Graphic_Picture.Top", 0 when absent.
    ''' </summary>
    Property PicturePageTop() As Integer
        Get
            If mSectionHashTable("Graphic_Picture.Top") Is Nothing Then
                mPicturePageTop = 0
            Else
                mPicturePageTop = CInt(mSectionHashTable("Graphic_Picture.Top"))
            End If
            Return mPicturePageTop
        End Get
        Set(ByVal value As Integer)
            mPicturePageTop = value
            mSectionHashTable.Item("Graphic_Picture.Top") = mPicturePageTop
        End Set
    End Property


    ''' <summary>
    ''' Picture window left, 0 when absent.
    ''' </summary>
    Property PicturePageLeft() As Integer
        Get
            If mSectionHashTable("Graphic_Picture.Left") Is Nothing Then
                mPicturePageLeft = 0
            Else
                mPicturePageLeft = CInt(mSectionHashTable("Graphic_Picture.Left"))
            End If
            Return mPicturePageLeft
        End Get
        Set(ByVal value As Integer)
            mPicturePageLeft = value
            mSectionHashTable.Item("Graphic_Picture.Left") = mPicturePageLeft
        End Set
    End Property

    ''' <summary>
    ''' Picture window height, 265 when absent, the same as the structure window.
    ''' </summary>
    Property PicturePageHeight() As Integer
        Get
            If mSectionHashTable("Graphic_Picture.Height") Is Nothing Then
                mPicturePageHeight = 265
            Else
                mPicturePageHeight = CInt(mSectionHashTable("Graphic_Picture.Height"))
            End If
            Return mPicturePageHeight
        End Get
        Set(ByVal value As Integer)
            mPicturePageHeight = value
            mSectionHashTable.Item("Graphic_Picture.Height") = mPicturePageHeight
        End Set
    End Property


    ''' <summary>
    ''' Picture window width, 640 when absent.
    ''' </summary>
    Property PicturePageWidth() As Integer
        Get
            If mSectionHashTable("Graphic_Picture.Width") Is Nothing Then
                mPicturePageWidth = 640
            Else
                mPicturePageWidth = CInt(mSectionHashTable("Graphic_Picture.Width"))
            End If
            Return mPicturePageWidth
        End Get
        Set(ByVal value As Integer)
            mPicturePageWidth = value
            mSectionHashTable.Item("Graphic_Picture.Width") = mPicturePageWidth
        End Set
    End Property

    ''' <summary>
    ''' Picture window state, Normal when absent.
    ''' </summary>
    Property PicturePageWindowState() As FormWindowState
        Get
            If mSectionHashTable("Graphic_Picture.WindowState") Is Nothing Then
                mPicturePageWindowState = FormWindowState.Normal
            Else
                mPicturePageWindowState = CType(mSectionHashTable("Graphic_Picture.WindowState"), FormWindowState)
            End If
            Return mPicturePageWindowState
        End Get
        Set(ByVal value As FormWindowState)
            mPicturePageWindowState = value
            mSectionHashTable.Item("Graphic_Picture.WindowState") = mPicturePageWindowState
        End Set
    End Property


    ''' <summary>
    ''' True when absent, like the structure window's flag.
    ''' </summary>
    Property PicturePageVisible() As Boolean
        Get
            If mSectionHashTable("Graphic_Picture.Visible") Is Nothing Then
                mPicturePageVisible = True
            Else
                mPicturePageVisible = CBool(mSectionHashTable("Graphic_Picture.Visible"))
            End If
            Return mPicturePageVisible
        End Get
        Set(ByVal value As Boolean)
            mPicturePageVisible = value
            mSectionHashTable.Item("Graphic_Picture.Visible") = mPicturePageVisible
        End Set
    End Property


    ''' <summary>
    ''' Experimental window top, under "Experimental.Top", 0 when absent.
    ''' </summary>
    Property ExperimentalPageTop() As Integer
        Get
            If mSectionHashTable("Experimental.Top") Is Nothing Then
                mExperimentalPageTop = 0
            Else
                mExperimentalPageTop = CInt(mSectionHashTable("Experimental.Top"))
            End If
            Return mExperimentalPageTop
        End Get
        Set(ByVal value As Integer)
            mExperimentalPageTop = value
            mSectionHashTable.Item("Experimental.Top") = mExperimentalPageTop
        End Set
    End Property


    ''' <summary>
    ''' Experimental window left, 639 when absent. That sits just left of where a 640-wide window
    ''' starting at 0 ends.
    ''' </summary>
    Property ExperimentalPageLeft() As Integer
        Get
            If mSectionHashTable("Experimental.Left") Is Nothing Then
                mExperimentalPageLeft = 639
            Else
                mExperimentalPageLeft = CInt(mSectionHashTable("Experimental.Left"))
            End If
            Return mExperimentalPageLeft
        End Get
        Set(ByVal value As Integer)
            mExperimentalPageLeft = value
            mSectionHashTable.Item("Experimental.Left") = mExperimentalPageLeft
        End Set
    End Property


    ''' <summary>
    ''' Experimental window height, 864 when absent.
    ''' </summary>
    Property ExperimentalPageHeight() As Integer
        Get
            If mSectionHashTable("Experimental.Height") Is Nothing Then
                mExperimentalPageHeight = 864
            Else
                mExperimentalPageHeight = CInt(mSectionHashTable("Experimental.Height"))
            End If
            Return mExperimentalPageHeight
        End Get
        Set(ByVal value As Integer)
            mExperimentalPageHeight = value
            mSectionHashTable.Item("Experimental.Height") = mExperimentalPageHeight
        End Set
    End Property


    ''' <summary>
    ''' Experimental window width, 860 when absent.
    ''' </summary>
    Property ExperimentalPageWidth() As Integer
        Get
            If mSectionHashTable("Experimental.Width") Is Nothing Then
                mExperimentalPageWidth = 860
            Else
                mExperimentalPageWidth = CInt(mSectionHashTable("Experimental.Width"))
            End If
            Return mExperimentalPageWidth
        End Get
        Set(ByVal value As Integer)
            mExperimentalPageWidth = value
            mSectionHashTable.Item("Experimental.Width") = mExperimentalPageWidth
        End Set
    End Property


    ''' <summary>
    ''' Experimental window state, Normal when absent.
    ''' </summary>
    Property ExperimentalPageWindowState() As FormWindowState
        Get
            If mSectionHashTable("Experimental.WindowState") Is Nothing Then
                mExperimentalPageWindowState = FormWindowState.Normal
            Else
                mExperimentalPageWindowState = CType(mSectionHashTable("Experimental.WindowState"), FormWindowState)
            End If
            Return mExperimentalPageWindowState
        End Get
        Set(ByVal value As FormWindowState)
            mExperimentalPageWindowState = value
            mSectionHashTable.Item("Experimental.WindowState") = mExperimentalPageWindowState
        End Set
    End Property

    ''' <summary>
    ''' True when absent.
    ''' </summary>
    Property ExperimentalPageVisible() As Boolean
        Get
            If mSectionHashTable("Experimental.Visible") Is Nothing Then
                mExperimentalPageVisible = True
            Else
                mExperimentalPageVisible = CBool(mSectionHashTable("Experimental.Visible"))
            End If
            Return mExperimentalPageVisible
        End Get
        Set(ByVal value As Boolean)
            mExperimentalPageVisible = value
            mSectionHashTable.Item("Experimental.Visible") = mExperimentalPageVisible
        End Set
    End Property

    ''' <summary>
    ''' Copy-include flag under CopyIncludeReaName, True when absent.
    ''' </summary>
    Property CopyIncludeReaName() As Boolean
        Get
            If mSectionHashTable("CopyIncludeReaName") Is Nothing Then
                mCopyIncludeReaName = True
            Else
                mCopyIncludeReaName = CBool(mSectionHashTable("CopyIncludeReaName"))
            End If
            Return mCopyIncludeReaName
        End Get
        Set(ByVal value As Boolean)
            mCopyIncludeReaName = value
            mSectionHashTable.Item("CopyIncludeReaName") = mCopyIncludeReaName
        End Set
    End Property

    ''' <summary>
    ''' Key CopyIncludeReaDate, True when absent.
    ''' </summary>
    Property CopyIncludeReaDate() As Boolean
        Get
            If mSectionHashTable("CopyIncludeReaDate") Is Nothing Then
                mCopyIncludeReaDate = True
            Else
                mCopyIncludeReaDate = CBool(mSectionHashTable("CopyIncludeReaDate"))
            End If
            Return mCopyIncludeReaDate
        End Get
        Set(ByVal value As Boolean)
            mCopyIncludeReaDate = value
            mSectionHashTable.Item("CopyIncludeReaDate") = mCopyIncludeReaDate
        End Set
    End Property

    ''' <summary>
    ''' Key CopyIncludeReaNos, True when absent.
    ''' </summary>
    Property CopyIncludeReaNos() As Boolean
        Get
            If mSectionHashTable("CopyIncludeReaNos") Is Nothing Then
                mCopyIncludeReaNos = True
            Else
                mCopyIncludeReaNos = CBool(mSectionHashTable("CopyIncludeReaNos"))
            End If
            Return mCopyIncludeReaNos
        End Get
        Set(ByVal value As Boolean)
            mCopyIncludeReaNos = value
            mSectionHashTable.Item("CopyIncludeReaNos") = mCopyIncludeReaNos
        End Set
    End Property

    ''' <summary>
    ''' Key CopyIncludeProName, False when absent, unlike its reactant counterpart.
    ''' </summary>
    Property CopyIncludeProName() As Boolean
        Get
            If mSectionHashTable("CopyIncludeProName") Is Nothing Then
                mCopyIncludeProName = False
            Else
                mCopyIncludeProName = CBool(mSectionHashTable("CopyIncludeProName"))
            End If
            Return mCopyIncludeProName
        End Get
        Set(ByVal value As Boolean)
            mCopyIncludeProName = value
            mSectionHashTable.Item("CopyIncludeProName") = mCopyIncludeProName
        End Set
    End Property

    ''' <summary>
    ''' Key CopyIncludeProDate, False when absent.
    ''' </summary>
    Property CopyIncludeProDate() As Boolean
        Get
            If mSectionHashTable("CopyIncludeProDate") Is Nothing Then
                mCopyIncludeProDate = False
            Else
                mCopyIncludeProDate = CBool(mSectionHashTable("CopyIncludeProDate"))
            End If
            Return mCopyIncludeProDate
        End Get
        Set(ByVal value As Boolean)
            mCopyIncludeProDate = value
            mSectionHashTable.Item("CopyIncludeProDate") = mCopyIncludeProDate
        End Set
    End Property

    ''' <summary>
    ''' Key CopyIncludeProNos, True when absent, the only Pro copy flag that defaults on.
    ''' </summary>
    Property CopyIncludeProNos() As Boolean
        Get
            If mSectionHashTable("CopyIncludeProNos") Is Nothing Then
                mCopyIncludeProNos = True
            Else
                mCopyIncludeProNos = CBool(mSectionHashTable("CopyIncludeProNos"))
            End If
            Return mCopyIncludeProNos
        End Get
        Set(ByVal value As Boolean)
            mCopyIncludeProNos = value
            mSectionHashTable.Item("CopyIncludeProNos") = mCopyIncludeProNos
        End Set
    End Property

    ''' <summary>
    ''' Key CopyIncludeExpName, False when absent.
    ''' </summary>
    Property CopyIncludeExpName() As Boolean
        Get
            If mSectionHashTable("CopyIncludeExpName") Is Nothing Then
                mCopyIncludeExpName = False
            Else
                mCopyIncludeExpName = CBool(mSectionHashTable("CopyIncludeExpName"))
            End If
            Return mCopyIncludeExpName
        End Get
        Set(ByVal value As Boolean)
            mCopyIncludeExpName = value
            mSectionHashTable.Item("CopyIncludeExpName") = mCopyIncludeExpName
        End Set
    End Property

    ''' <summary>
    ''' Key CopyIncludeExpDate, False when absent.
    ''' </summary>
    Property CopyIncludeExpDate() As Boolean
        Get
            If mSectionHashTable("CopyIncludeExpDate") Is Nothing Then
                mCopyIncludeExpDate = False
            Else
                mCopyIncludeExpDate = CBool(mSectionHashTable("CopyIncludeExpDate"))
            End If
            Return mCopyIncludeExpDate
        End Get
        Set(ByVal value As Boolean)
            mCopyIncludeExpDate = value
            mSectionHashTable.Item("CopyIncludeExpDate") = mCopyIncludeExpDate
        End Set
    End Property

    ''' <summary>
    ''' Integer tab increase, 0 when absent; negative values are stored unchanged.
    ''' </summary>
    Property PrintCopyTabIncrease() As Integer
        Get
            If mSectionHashTable("PrintCopyTabIncrease") Is Nothing Then
                mPrintCopyTabIncrease = 0
            Else
                mPrintCopyTabIncrease = CInt(mSectionHashTable("PrintCopyTabIncrease"))
            End If
            Return mPrintCopyTabIncrease
        End Get
        Set(ByVal value As Integer)
            mPrintCopyTabIncrease = value
            mSectionHashTable.Item("PrintCopyTabIncrease") = mPrintCopyTabIncrease
        End Set
    End Property

    ''' <summary>
    ''' Print position of the name/date block, 1 when absent.
    ''' </summary>
    Property PrintOrderNameDate() As Short
        Get
            If mSectionHashTable("PrintOrderNameDate") Is Nothing Then
                mPrintOrderNameDate = 1
            Else
                mPrintOrderNameDate = CShort(mSectionHashTable("PrintOrderNameDate"))
            End If
            Return mPrintOrderNameDate
        End Get
        Set(ByVal value As Short)
            mPrintOrderNameDate = value
            mSectionHashTable.Item("PrintOrderNameDate") = mPrintOrderNameDate
        End Set
    End Property

    ''' <summary>
    ''' Print position of reactants, 3 when absent.
    ''' </summary>
    Property PrintOrderReactants() As Short
        Get
            If mSectionHashTable("PrintOrderReactants") Is Nothing Then
                mPrintOrderReactants = 3
            Else
                mPrintOrderReactants = CShort(mSectionHashTable("PrintOrderReactants"))
            End If
            Return mPrintOrderReactants
        End Get
        Set(ByVal value As Short)
            mPrintOrderReactants = value
            mSectionHashTable.Item("PrintOrderReactants") = mPrintOrderReactants
        End Set
    End Property


    ''' <summary>
    ''' Print position of products, 4 when absent.
    ''' </summary>
    Property PrintOrderProducts() As Short
        Get
            If mSectionHashTable("PrintOrderProducts") Is Nothing Then
                mPrintOrderProducts = 4
            Else
                mPrintOrderProducts = CShort(mSectionHashTable("PrintOrderProducts"))
            End If
            Return mPrintOrderProducts
        End Get
        Set(ByVal value As Short)
            mPrintOrderProducts = value
            mSectionHashTable.Item("PrintOrderProducts") = mPrintOrderProducts
        End Set
    End Property

    ''' <summary>
    ''' Print position of the experimental section, 5 when absent.
    ''' </summary>
    Property PrintOrderExperimental() As Short
        Get
            If mSectionHashTable("PrintOrderExperimental") Is Nothing Then
                mPrintOrderExperimental = 5
            Else
                mPrintOrderExperimental = CShort(mSectionHashTable("PrintOrderExperimental"))
            End If
            Return mPrintOrderExperimental
        End Get
        Set(ByVal value As Short)
            mPrintOrderExperimental = value
            mSectionHashTable.Item("PrintOrderExperimental") = mPrintOrderExperimental
        End Set
    End Property

    ''' <summary>
    ''' Print position of the structure graphic, 2 when absent, between the name/date block and the
    ''' reactants.
    ''' </summary>
    Property PrintOrderGraphic_Structure() As Short
        Get
            If mSectionHashTable("PrintOrderGraphic_Structure") Is Nothing Then
                mPrintOrderGraphic_Structure = 2
            Else
                mPrintOrderGraphic_Structure = CShort(mSectionHashTable("PrintOrderGraphic_Structure"))
            End If
            Return mPrintOrderGraphic_Structure
        End Get
        Set(ByVal value As Short)
            mPrintOrderGraphic_Structure = value
            mSectionHashTable.Item("PrintOrderGraphic_Structure") = mPrintOrderGraphic_Structure
        End Set
    End Property

    ''' <summary>
    ''' Print position of the OLE graphic, 6 when absent, the last of the six defaults.
    ''' </summary>
    Property PrintOrderGraphic_OLE() As Short
        Get
            If mSectionHashTable("PrintOrderGraphic_OLE") Is Nothing Then
                mPrintOrderGraphic_OLE = 6
            Else
                mPrintOrderGraphic_OLE = CShort(mSectionHashTable("PrintOrderGraphic_OLE"))
            End If
            Return mPrintOrderGraphic_OLE
        End Get
        Set(ByVal value As Short)
            mPrintOrderGraphic_OLE = value
            mSectionHashTable.Item("PrintOrderGraphic_OLE") = mPrintOrderGraphic_OLE
        End Set
    End Property


    ''' <summary>
    ''' Key PrintIncludeRecordName, True when absent; all the print-include flags that follow share
    ''' this default.
    ''' </summary>
    Property PrintIncludeRecordName() As Boolean
        Get
            If mSectionHashTable("PrintIncludeRecordName") Is Nothing Then
                mPrintIncludeRecordName = True
            Else
                mPrintIncludeRecordName = CBool(mSectionHashTable("PrintIncludeRecordName"))
            End If
            Return mPrintIncludeRecordName
        End Get
        Set(ByVal value As Boolean)
            mPrintIncludeRecordName = value
            mSectionHashTable.Item("PrintIncludeRecordName") = mPrintIncludeRecordName
        End Set
    End Property


    ''' <summary>
    ''' Key PrintIncludeDate, True when absent.
    ''' </summary>
    Property PrintIncludeDate() As Boolean
        Get
            If mSectionHashTable("PrintIncludeDate") Is Nothing Then
                mPrintIncludeDate = True
            Else
                mPrintIncludeDate = CBool(mSectionHashTable("PrintIncludeDate"))
            End If
            Return mPrintIncludeDate
        End Get
        Set(ByVal value As Boolean)
            mPrintIncludeDate = value
            mSectionHashTable.Item("PrintIncludeDate") = mPrintIncludeDate
        End Set
    End Property

    ''' <summary>
    ''' Key PrintIncludeReactants, True when absent.
    ''' </summary>
    Property PrintIncludeReactants() As Boolean
        Get
            If mSectionHashTable("PrintIncludeReactants") Is Nothing Then
                mPrintIncludeReactants = True
            Else
                mPrintIncludeReactants = CBool(mSectionHashTable("PrintIncludeReactants"))
            End If
            Return mPrintIncludeReactants
        End Get
        Set(ByVal value As Boolean)
            mPrintIncludeReactants = value
            mSectionHashTable.Item("PrintIncludeReactants") = mPrintIncludeReactants
        End Set
    End Property

    ''' <summary>
    ''' Key PrintIncludeReaNos, True when absent.
    ''' </summary>
    Property PrintIncludeReaNos() As Boolean
        Get
            If mSectionHashTable("PrintIncludeReaNos") Is Nothing Then
                mPrintIncludeReaNos = True
            Else
                mPrintIncludeReaNos = CBool(mSectionHashTable("PrintIncludeReaNos"))
            End If
            Return mPrintIncludeReaNos
        End Get
        Set(ByVal value As Boolean)
            mPrintIncludeReaNos = value
            mSectionHashTable.Item("PrintIncludeReaNos") = mPrintIncludeReaNos
        End Set
    End Property

    ''' <summary>
    ''' Key PrintIncludeProducts, True when absent.
    ''' </summary>
    Property PrintIncludeProducts() As Boolean
        Get
            If mSectionHashTable("PrintIncludeProducts") Is Nothing Then
                mPrintIncludeProducts = True
            Else
                mPrintIncludeProducts = CBool(mSectionHashTable("PrintIncludeProducts"))
            End If
            Return mPrintIncludeProducts
        End Get
        Set(ByVal value As Boolean)
            mPrintIncludeProducts = value
            mSectionHashTable.Item("PrintIncludeProducts") = mPrintIncludeProducts
        End Set
    End Property

    ''' <summary>
    ''' Key PrintIncludeProNos, True when absent.
    ''' </summary>
    Property PrintIncludeProNos() As Boolean
        Get
            If mSectionHashTable("PrintIncludeProNos") Is Nothing Then
                mPrintIncludeProNos = True
            Else
                mPrintIncludeProNos = CBool(mSectionHashTable("PrintIncludeProNos"))
            End If
            Return mPrintIncludeProNos
        End Get
        Set(ByVal value As Boolean)
            mPrintIncludeProNos = value
            mSectionHashTable.Item("PrintIncludeProNos") = mPrintIncludeProNos
        End Set
    End Property

    ''' <summary>
    ''' Key PrintIncludeGraphic, True when absent.
    ''' </summary>
    Property PrintIncludeGraphic() As Boolean
        Get
            If mSectionHashTable("PrintIncludeGraphic") Is Nothing Then
                mPrintIncludeGraphic = True
            Else
                mPrintIncludeGraphic = CBool(mSectionHashTable("PrintIncludeGraphic"))
            End If
            Return mPrintIncludeGraphic
        End Get
        Set(ByVal value As Boolean)
            mPrintIncludeGraphic = value
            mSectionHashTable.Item("PrintIncludeGraphic") = mPrintIncludeGraphic
        End Set
    End Property
    ''' <summary>
    ''' Key PrintIncludeGraphic_OLE, True when absent.
    ''' </summary>
    Property PrintIncludeGraphic_OLE() As Boolean
        Get
            If mSectionHashTable("PrintIncludeGraphic_OLE") Is Nothing Then
                mPrintIncludeGraphic_OLE = True
            Else
                mPrintIncludeGraphic_OLE = CBool(mSectionHashTable("PrintIncludeGraphic_OLE"))
            End If
            Return mPrintIncludeGraphic_OLE
        End Get
        Set(ByVal value As Boolean)
            mPrintIncludeGraphic_OLE = value
            mSectionHashTable.Item("PrintIncludeGraphic_OLE") = mPrintIncludeGraphic_OLE
        End Set
    End Property

    ''' <summary>
    ''' Key PrintIncludeExperimental, True when absent.
    ''' </summary>
    Property PrintIncludeExperimental() As Boolean
        Get
            If mSectionHashTable("PrintIncludeExperimental") Is Nothing Then
                mPrintIncludeExperimental = True
            Else
                mPrintIncludeExperimental = CBool(mSectionHashTable("PrintIncludeExperimental"))
            End If
            Return mPrintIncludeExperimental
        End Get
        Set(ByVal value As Boolean)
            mPrintIncludeExperimental = value
            mSectionHashTable.Item("PrintIncludeExperimental") = mPrintIncludeExperimental
        End Set
    End Property

    ''' <summary>
    ''' Key PageBreakAfterReaction, False when absent; the page-break flags that follow share this
    ''' default.
    ''' </summary>
    Property PageBreakAfterReaction() As Boolean
        Get
            If mSectionHashTable("PageBreakAfterReaction") Is Nothing Then
                mPageBreakAfterReaction = False
            Else
                mPageBreakAfterReaction = CBool(mSectionHashTable("PageBreakAfterReaction"))
            End If
            Return mPageBreakAfterReaction
        End Get
        Set(ByVal value As Boolean)
            mPageBreakAfterReaction = value
            mSectionHashTable.Item("PageBreakAfterReaction") = mPageBreakAfterReaction
        End Set
    End Property
    ''' <summary>
    ''' Key PageBreakAfterGraphic, False when absent.
    ''' </summary>
    Property PageBreakAfterGraphic() As Boolean
        Get
            If mSectionHashTable("PageBreakAfterGraphic") Is Nothing Then
                mPageBreakAfterGraphic = False
            Else
                mPageBreakAfterGraphic = CBool(mSectionHashTable("PageBreakAfterGraphic"))
            End If
            Return mPageBreakAfterGraphic
        End Get
        Set(ByVal value As Boolean)
            mPageBreakAfterGraphic = value
            mSectionHashTable.Item("PageBreakAfterGraphic") = mPageBreakAfterGraphic
        End Set
    End Property
    ''' <summary>
    ''' Key PageBreakAfterReactants, False when absent.
    ''' </summary>
    Property PageBreakAfterReactants() As Boolean
        Get
            If mSectionHashTable("PageBreakAfterReactants") Is Nothing Then
                mPageBreakAfterReactants = False
            Else
                mPageBreakAfterReactants = CBool(mSectionHashTable("PageBreakAfterReactants"))
            End If
            Return mPageBreakAfterReactants
        End Get
        Set(ByVal value As Boolean)
            mPageBreakAfterReactants = value
            mSectionHashTable.Item("PageBreakAfterReactants") = mPageBreakAfterReactants
        End Set
    End Property
    ''' <summary>
    ''' Key PageBreakAfterProducts, False when absent.
    ''' </summary>
    Property PageBreakAfterProducts() As Boolean
        Get
            If mSectionHashTable("PageBreakAfterProducts") Is Nothing Then
                mPageBreakAfterProducts = False
            Else
                mPageBreakAfterProducts = CBool(mSectionHashTable("PageBreakAfterProducts"))
            End If
            Return mPageBreakAfterProducts
        End Get
        Set(ByVal value As Boolean)
            mPageBreakAfterProducts = value
            mSectionHashTable.Item("PageBreakAfterProducts") = mPageBreakAfterProducts
        End Set
    End Property
    ''' <summary>
    ''' Key PageBreakAfterExperimental, False when absent.
    ''' </summary>
    Property PageBreakAfterExperimental() As Boolean
        Get
            If mSectionHashTable("PageBreakAfterExperimental") Is Nothing Then
                mPageBreakAfterExperimental = False
            Else
                mPageBreakAfterExperimental = CBool(mSectionHashTable("PageBreakAfterExperimental"))
            End If
            Return mPageBreakAfterExperimental
        End Get
        Set(ByVal value As Boolean)
            mPageBreakAfterExperimental = value
            mSectionHashTable.Item("PageBreakAfterExperimental") = mPageBreakAfterExperimental
        End Set
    End Property

    ''' <summary>
    ''' Single-valued, 0 when absent. CSng parses text with the current culture's decimal separator,
    ''' so stored "1.5" and "1,5" read differently depending on locale.
    ''' </summary>
    Property HeightForExperimentalGraphic() As Single
        Get
            If mSectionHashTable("HeightForExperimentalGraphic") Is Nothing Then
                mHeightForExperimentalGraphic = 0
            Else
                mHeightForExperimentalGraphic = CSng(mSectionHashTable("HeightForExperimentalGraphic"))
            End If
            Return mHeightForExperimentalGraphic
        End Get
        Set(ByVal value As Single)
            mHeightForExperimentalGraphic = value
            mSectionHashTable.Item("HeightForExperimentalGraphic") = mHeightForExperimentalGraphic
        End Set
    End Property

    ''' <summary>
    ''' Typed Single but always holds a whole number. A stored 2.6 goes through CSng to 2.6 and CInt
    ''' to 3, and is returned as 3.0. CInt rounds half to even, so 2.5 becomes 2 and 3.5 becomes 4.
    ''' </summary>
    Property PageBreakAfterRea() As Single
        Get
            If mSectionHashTable("PageBreakAfterRea") Is Nothing Then
                mPageBreakAfterRea = 0
            Else
                mPageBreakAfterRea = CInt(CSng(mSectionHashTable("PageBreakAfterRea")))
            End If
            Return mPageBreakAfterRea
        End Get
        Set(ByVal value As Single)
            ' The setter rounds before storing, so the table holds the Integer rather than the
            ' Single that was passed in.
            mPageBreakAfterRea = CInt(value)
            mSectionHashTable.Item("PageBreakAfterRea") = mPageBreakAfterRea
        End Set
    End Property

    ''' <summary>
    ''' Same rounding round trip as PageBreakAfterRea, under the key PageBreakAfterPro.
    ''' </summary>
    Property PageBreakAfterPro() As Single
        Get
            If mSectionHashTable("PageBreakAfterPro") Is Nothing Then
                mPageBreakAfterPro = 0
            Else
                mPageBreakAfterPro = CInt(CSng(mSectionHashTable("PageBreakAfterPro")))
            End If
            Return mPageBreakAfterPro
        End Get
        Set(ByVal value As Single)
            mPageBreakAfterPro = CInt(value)
            mSectionHashTable.Item("PageBreakAfterPro") = mPageBreakAfterPro
        End Set
    End Property

    ''' <summary>
    ''' Directory for backups, with a fixed fallback path when absent. The value is stored as given;
    ''' nothing here checks that the folder exists.
    ''' </summary>
    Property BackupDirectory() As String
        Get
            If mSectionHashTable("BackupDirectory") Is Nothing Then
                mBackupDirectory = "C:\GALRIDEX_Data\Backup"
            Else
                mBackupDirectory = CStr(mSectionHashTable("BackupDirectory"))
            End If
            Return mBackupDirectory
        End Get
        Set(ByVal value As String)
            mBackupDirectory = value
            mSectionHashTable.Item("BackupDirectory") = mBackupDirectory
        End Set
    End Property


    ''' <summary>
    ''' Backup base name, with no extension added in this class.
    ''' </summary>
    Property BackupFileName() As String
        Get
            If mSectionHashTable("BackupFileName") Is Nothing Then
                mBackupFileName = "GALRIDEX_BackupDatabase"
            Else
                mBackupFileName = CStr(mSectionHashTable("BackupFileName"))
            End If
            Return mBackupFileName
        End Get
        Set(ByVal value As String)
            mBackupFileName = value
            mSectionHashTable.Item("BackupFileName") = mBackupFileName
        End Set
    End Property

    ''' <summary>
    ''' Key BackupMonday, False when absent.
    ''' </summary>
    Property BackupMonday() As Boolean
        Get
            If mSectionHashTable("BackupMonday") Is Nothing Then
                mBackupMonday = False
            Else
                mBackupMonday = CBool(mSectionHashTable("BackupMonday"))
            End If
            Return mBackupMonday
        End Get
        Set(ByVal value As Boolean)
            mBackupMonday = value
            mSectionHashTable.Item("BackupMonday") = mBackupMonday
        End Set
    End Property


    ''' <summary>
    ''' Key BackupTuesday, False when absent.
    ''' </summary>
    Property BackupTuesday() As Boolean
        Get
            If mSectionHashTable("BackupTuesday") Is Nothing Then
                mBackupTuesday = False
            Else
                mBackupTuesday = CBool(mSectionHashTable("BackupTuesday"))
            End If
            Return mBackupTuesday
        End Get
        Set(ByVal value As Boolean)
            mBackupTuesday = value
            mSectionHashTable.Item("BackupTuesday") = mBackupTuesday
        End Set
    End Property

    ''' <summary>
    ''' Key BackupWednesday, False when absent.
    ''' </summary>
    Property BackupWednesday() As Boolean
        Get
            If mSectionHashTable("BackupWednesday") Is Nothing Then
                mBackupWednesday = False
            Else
                mBackupWednesday = CBool(mSectionHashTable("BackupWednesday"))
            End If
            Return mBackupWednesday
        End Get
        Set(ByVal value As Boolean)
            mBackupWednesday = value
            mSectionHashTable.Item("BackupWednesday") = mBackupWednesday
        End Set
    End Property


    ''' <summary>
    ''' Key BackupThursday, False when absent.
    ''' </summary>
    Property BackupThursday() As Boolean
        Get
            If mSectionHashTable("BackupThursday") Is Nothing Then
                mBackupThursday = False
            Else
                mBackupThursday = CBool(mSectionHashTable("BackupThursday"))
            End If
            Return mBackupThursday
        End Get
        Set(ByVal value As Boolean)
            mBackupThursday = value
            mSectionHashTable.Item("BackupThursday") = mBackupThursday
        End Set
    End Property

    ''' <summary>
    ''' Key BackupFriday, False when absent.
    ''' </summary>
    Property BackupFriday() As Boolean
        Get
            If mSectionHashTable("BackupFriday") Is Nothing Then
                mBackupFriday = False
            Else
                mBackupFriday = CBool(mSectionHashTable("BackupFriday"))
            End If
            Return mBackupFriday
        End Get
        Set(ByVal value As Boolean)
            mBackupFriday = value
            mSectionHashTable.Item("BackupFriday") = mBackupFriday
        End Set
    End Property

    ''' <summary>
    ''' Key AutoBackupOn, False when absent. It is stored separately from the five weekday flags,
    ''' and this class does not link them.
    ''' </summary>
    Property AutoBackupOn() As Boolean
        Get
            If mSectionHashTable("AutoBackupOn") Is Nothing Then
                mAutoBackupOn = False
            Else
                mAutoBackupOn = CBool(mSectionHashTable("AutoBackupOn"))
            End If
            Return mAutoBackupOn
        End Get
        Set(ByVal value As Boolean)
            mAutoBackupOn = value
            mSectionHashTable.Item("AutoBackupOn") = mAutoBackupOn
        End Set
    End Property
#End Region
    'When the user selects "OK" in the Options dialog Box. This routine writes the config values 
    'to the current XML settings file
    Public Sub WriteSectionToXMLFile(ByVal XMLFilePath As String, _
                                     Optional ByVal SectionToWrite As String = "")
        ' variables needed to create xml and open xml file

        Dim xmlFile As String = XMLFilePath
        ' The output is a Settings root element holding one element per section. Each setting
        ' inside is a child element named after the section again, with key and value attributes.
        ' Only keys present in the tables are written, so defaults that were only ever read are
        ' not saved.
        Dim xmlWriter As XmlTextWriter = Nothing

        ' Deletion happens before the Try, so an exception from File.Delete (for example a locked
        ' file or missing permission) reaches the caller rather than the message box below.
        If System.IO.File.Exists(xmlFile) Then
            System.IO.File.Delete(xmlFile)
        End If

        Try
            ' create xmlTextWriter object 
            xmlWriter = New XmlTextWriter(xmlFile, System.Text.Encoding.Default)

            'Write XML Data
            With xmlWriter
                ' adds indentation for readability
                .Indentation = 4
                ' The indentation width of 4 only takes effect because Formatting.Indented is set;
                ' the writer's indent character is a space by default.
                .Formatting = Formatting.Indented

                'start the xml file
                .WriteStartElement("Settings")

                'Validate Section Name From File Name
                'Tests to see if the filename is reserved in the OS, if it is it returns the filename with a "_" at the end
                'e.g Con becomes Con_ 
                SectionToWrite = FileNameToSectionName(SectionToWrite)

                'Cycle Through the Section of sections
                For Each tempEntry As DictionaryEntry In mConfigHashTable
                    'Select a Single Section
                    If SectionToWrite = "" OrElse tempEntry.Key = SectionToWrite Then
                        ' When the normalized name is empty, every section is written; otherwise
                        ' only the section whose key equals it is written. Section names become
                        ' element names, and Hashtable enumeration follows hash order, so sections
                        ' do not appear in the order they were added.
                        .WriteStartElement(CStr(tempEntry.Key))

                        'Load the Setting header for the current Section
                        For Each temp As DictionaryEntry In DirectCast(mConfigHashTable(tempEntry.Key), Hashtable)
                            ' Settings also come out in hash order. CStr turns Booleans into
                            ' "True" or "False" and numbers into their digits, so MarginLeft 50
                            ' becomes value="50" and a FormWindowState becomes its name or number
                            ' as CStr renders it.
                            .WriteStartElement(CStr(tempEntry.Key))
                            .WriteAttributeString("key", CStr(temp.Key))
                            .WriteAttributeString("value", CStr(temp.Value))
                            .WriteEndElement()
                        Next temp
                        ' Closes the section element so the next section starts as a sibling under
                        ' Settings.
                        .WriteEndElement()
                    End If
                Next tempEntry

                ' close xmlTextWriter object
                .WriteEndElement()
                ' Closing here ends the Settings root and flushes the file before the success flag
                ' is set.
                .Close()
            End With

            ' Reached only when every write and the Close above completed.
            ConfigWrittenToFile = True
        Catch ex As Exception
            ' Every exception raised inside the Try lands here and gets the same access-denied
            ' text, including a section value that is not a Hashtable and fails the DirectCast.
            Dim TempStr As String = "Error: Access Denied." & ControlChars.NewLine & ControlChars.NewLine & _
            "To Avoid this error right click on the GALRIDEX icon and select run as Administrator."
            MessageBox.Show(TempStr, _
                            "Access Denied Error", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            ' Records that the file was not fully written.
            ConfigWrittenToFile = False
        Finally
            ' Runs on both paths. On failure it releases the file the writer opened; on success
            ' the writer was already closed inside the With block.
            If Not IsNothing(xmlWriter) Then xmlWriter.Close()
        End Try

    End Sub

End Class
