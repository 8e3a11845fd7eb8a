Option Strict On
Option Explicit On
Imports Microsoft.VisualBasic
Imports System.Data
Imports System.Data.OleDb

Module PublicVariablesModule

    ''' <summary>
    ''' The ANSI entry point writes into lpBuffer, so the caller must pass a preallocated string of
    ''' at least nSize characters.
    ''' </summary>
    Public Declare Function GetWindowsDirectory Lib "kernel32" Alias "GetWindowsDirectoryA" (ByVal lpBuffer As String, _
                                      ByVal nSize As Integer) As Integer

    ' Enumerations used throughout the program

    ' These enumerations are the ID constants of the type of tables contained in a .cdb database

    Public Enum TableType
        Reactions = 0
        Reactants = 1
        Products = 2
        ''' <summary>
        ''' All is not a table; it makes RefreshNumberOfRecordsLabels update every label.
        ''' </summary>
        All = 3
    End Enum

    ' This enumeration specifies the query type as either a reactant (reactants) or product (products) question

    Public Enum CheckDuplicatesType
        Reactants = 0
        Products = 1
    End Enum

    ' Structure of variables to contain database attributes (names and directory/paths)

    Public Structure DBFileNameInfoStructure
        Dim Name As String
        Dim Directory As String
        Dim PathName As String
    End Structure

    Public DBFileNameInfo As DBFileNameInfoStructure    ' database name of .cdb type for repair
    Public CheckDuplicates As CheckDuplicatesType       ' Type of database field to check for duplicates
    Public MainForm As New DatabaseRepairForm
    Public DA_Reactions As New OleDbDataAdapter
    Public DA_Reactants As New OleDbDataAdapter
    Public DA_Products As New OleDbDataAdapter
    ''' <summary>
    ''' OpenDatabase replaces this with the main form's own typed dataset.
    ''' </summary>
    Public DS_GalridexDataset As New Dataset_RxnReacPro
    Public ds As DataSet
    ''' <summary>
    ''' Index into the Reactions rows, ordered by name, where the next duplicate check starts; 0
    ''' means start from the first reaction.
    ''' </summary>
    Public LastReaction As Integer = 0      ' reaction last completed (for view duplicates)


End Module
