#Region " LIBRARY IMPORTS "
Imports System.ComponentModel
Imports System.Data.OleDb
Imports System.Data.SqlClient
Imports System.Drawing.Color
Imports System.Drawing.Printing
Imports System.Threading
Imports System.Security.Cryptography
Imports System.IO.Compression
Imports BrariRen.Windows.Forms
Imports TXTextControl
Imports ExpandTextBox
Imports FENNODEX201
Imports RTBExVB
#End Region

''' <summary>
''' This class controls the Primary Form (User Form)
''' </summary>
''' <remarks></remarks>
Partial Public Class mdiOpeningForm
    Inherits System.Windows.Forms.Form

#Region " COMPONENT DECLARATIONs "
    ''' <summary>
    ''' Declaring these menu items WithEvents lets Handles clauses attach click handlers to them,
    ''' and assigning a new item to a field moves those handlers to the new instance. Friend access
    ''' lets other code in the same assembly reach each item.
    ''' </summary>
    Friend WithEvents mnsEditCut As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnsEditCopy As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnsEditPaste As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnsSelectAll As System.Windows.Forms.ToolStripMenuItem
    ''' <summary>
    ''' A ToolStripSeparator draws a dividing line between neighbouring menu items and raises no
    ''' click of its own, unlike the ToolStripMenuItem fields around it.
    ''' </summary>
    Friend WithEvents mnsEditSep1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents mnsEditCopyAllReas As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnsEditCopyAllPros As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnsEditPasteProdInSubject As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnsEditCopyExperimentalText As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnsEditCopyExperimentalTextAndGraphics As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnsEditCopyReaction As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnsEditCopyGraphic As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnsEditToggelSubscript As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnsEditSep2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents mnsEditClearAllPages As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnsEditClearAllData As System.Windows.Forms.ToolStripMenuItem
    ''' <summary>
    ''' Each ToolStripMenuItem can hold child items in its DropDownItems collection, and its Click
    ''' event is raised when the user selects it.
    ''' </summary>
    Friend WithEvents mnsDataCon As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnsDataConMoveFirst As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnsDataConMovePrevious As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnsDataConMoveNext As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnsDataConMoveLast As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnsDataConRecordNo As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnsDataConSep1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents mnsDataConAddNew As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnsDataConDelete As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnsDataConUpdate As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnsDataConRestore As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnsDataConSep2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents mnsDataConFindRecord As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnsDataConFindFirst As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnsDataConFindPrev As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnsDataConFindNext As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnsDataConFindLast As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnsInsert As System.Windows.Forms.ToolStripMenuItem
    ''' <summary>
    ''' The field name mnstInsertGreekLetter differs in prefix from its neighbours, so Handles
    ''' clauses and other references must use exactly that spelling.
    ''' </summary>
    Friend WithEvents mnstInsertGreekLetter As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnsInsertGreekCaps As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnsInsertMath As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnsInsertMisc As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnsInsertGreekAlpha As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnsInsertGreekBeta As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnsInsertGreekGamma As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnsInsertGreekDelta As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnsInsertGreekEpsilon As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnsInsertGreekZeta As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnsInsertGreekEta As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnsInsertGreekTheta As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnsInsertGreekIota As System.Windows.Forms.ToolStripMenuItem
#End Region

#Region " CLASS-LEVEL DECLARATIONS "
    ''' <summary>
    ''' Until assigned, FileToOpen is Nothing and FileListClicked is False, so a check of the flag
    ''' before any assignment reads False.
    ''' </summary>
    Private FileToOpen As String
    Private FileListClicked As Boolean
    ''' <summary>
    ''' Both counters start at 0 when the form is created and keep their values between method calls
    ''' for the life of the form instance.
    ''' </summary>
    Private PageCounter As Integer
    Private PageCounterTotal As Integer
    ''' <summary>
    ''' At class level Dim gives Private access, the same as the fields around it.
    ''' </summary>
    Dim myRichTextBoxEx As RichTextBoxEx

    ''' <summary>
    ''' This integer also starts at 0 and keeps its value for the life of the form instance.
    ''' </summary>
    Private m_nFirstCharOnPage As Integer

    ''' <summary>
    ''' These RichTextBox fields are declared without New, so they stay Nothing until assigned, and
    ''' using a member on one before then throws NullReferenceException.
    ''' </summary>
    Private TempRTFBox As System.Windows.Forms.RichTextBox
    Private TempStrGra As System.Windows.Forms.RichTextBox
    ''' <summary>
    ''' RTFString starts as Nothing, which differs from an empty string when compared with Is
    ''' Nothing.
    ''' </summary>
    Private RTFString As String
    ''' <summary>
    ''' SendKeys exposes only shared members, so Send or SendWait called through this field run the
    ''' shared methods regardless of the field's value.
    ''' </summary>
    Private NewSendKeys As System.Windows.Forms.SendKeys

    ''' <summary>
    ''' Public access lets any code holding a reference to this form read or replace DBOForm, and it
    ''' is Nothing until assigned.
    ''' </summary>
    Public DBOForm As OpeningDataBase

    ''' <summary>
    ''' FindRecord is Nothing until assigned.
    ''' </summary>
    Private FindRecord As Find

    ''' <summary>
    ''' This connection is held across method calls, so it stays open until it is closed explicitly.
    ''' Commands run against it throw InvalidOperationException while it is closed.
    ''' </summary>
    Private con As SqlConnection
    ''' <summary>
    ''' A SqlCommand runs on the SqlConnection set in its Connection property, which must be open
    ''' when one of its Execute methods is called.
    ''' </summary>
    Private cmd As SqlCommand
    ''' <summary>
    ''' While this reader is open, con is busy: any other command on con throws unless the
    ''' connection string enables MultipleActiveResultSets. Close dread before reusing cmd or con.
    ''' </summary>
    Private dread As SqlDataReader
#End Region

End Class 'mdiOpeningForm
