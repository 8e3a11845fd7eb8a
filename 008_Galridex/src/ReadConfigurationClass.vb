Option Explicit On
Imports System.IO
Imports System.Text
Imports System.Xml

Public Class ReadConfigurationClass

    Dim mConfigurationSettingsHashTable As New Hashtable

    Dim mSettingsFile As FileInfo      ' file object for settings XML file
    Dim sb As New StringBuilder
    Dim mXMLFileName As String

    Dim ConfigElementsHTable As New Hashtable
    Dim mINIFileExists As Boolean

    Public Property ConfigurationSettingsHashTable() As Hashtable
        Get
            Return Me.mConfigurationSettingsHashTable
        End Get
        Set(value As Hashtable)
            mConfigurationSettingsHashTable = value
        End Set
    End Property

    Public Property XMLFileName() As String
        Get
            Return Me.mXMLFileName
        End Get
        Set(value As String)
            Me.mXMLFileName = value
        End Set
    End Property

    Public Sub New(mXMLFileName As String, _
                   Optional bReadSettings As Boolean = True, _
                   Optional bReadFromINIFile As Boolean = False)
        'Constructor for the ReadConfigurationClass. Dimensions the string builder, the hashtable and loads the xml file.
        '


        If bReadFromINIFile Then
            ' The INI branch takes precedence over bReadSettings and does not use the file name
            ' argument.
            If Not ReadINIFile() Then
                Exit Sub
            End If
        Else
            If bReadSettings Then
                ' loads the hashtable: mConfigurationSettingsHashTable
                ReadConfigSetHashTable(mXMLFileName)
            End If
        End If

    End Sub

    Public Sub ReadConfigSetHashTable(mXMLFileName As String, Optional ReadError As Boolean = False)
        ' Reads the contents of the GalridexCnfiguration.xml file into the hash table:  mConfigurationSettingsHashTable
        ' If the Settings name node ( i.e. <Settings.MainForm> or <Settings> is found, the current level hash table
        ' is saved to the superordinate level HashTable.

        'Adds the current level hash table (mCurrentLevelHashTable) to the Key (the Settings Level Name in the XML file)
        'e.g. <Settings.MainForm> is the key for the next level node and nodes within the Settings.MainForm node are
        'setting items (name- values pairs) in hashtable: mCurrentLevelHashTable
        'The last <Settings> node is assigned to the variable: mSettingsLevelName, but is NOT added to the superordinate 
        'level hash table (i.e., the "Settings" Parent node has no settings assoociated with it.

        'This routine has been modified for to be used with the INI files by other classes, but the XML 
        'Structure has not yet been changed.

        Dim mConfigXMLReader As XmlTextReader = Nothing
        Dim mSettingsFileExists As Boolean

        Dim mSettingName As String
        Dim mSettingsLevelName As String

        'Settings file field values
        Dim mKey As String
        Dim mValue As String

        Dim mCurrentLevelHashTable As Hashtable = Nothing       ' to hold current level setting items

        Dim mPathFileInfo As FileInfo

        Try
            mSettingName = ""
            mSettingsLevelName = ""

            mPathFileInfo = New FileInfo(mXMLFileName)
            mSettingsFileExists = mPathFileInfo.Exists
            If mSettingsFileExists = False Then Exit Sub

            mConfigXMLReader = New XmlTextReader(mXMLFileName)

            Dim str As New StringBuilder

            With mConfigXMLReader
                Do While .Read()
                    If .NodeType = XmlNodeType.Element Then
                        'save parent level name in case next node is an element.....
                        mSettingName = mConfigXMLReader.Name.ToString
                        If .HasAttributes Then
                            'This is one of the setting items...
                            'Reads Key and Value data into the current level hash table
                            mKey = .GetAttribute("key")
                            mValue = .GetAttribute("value")
                            ' An attributed element is filed in the table of the nearest preceding
                            ' group element. One appearing before any group finds this table
                            ' Nothing, and the exception ends in the message below. A key repeated
                            ' within a group also raises on Add.
                            mCurrentLevelHashTable.Add(mKey, mValue)
                        Else
                            'Check to see if this is the main configuration <Settings> node (i.e. the last node)
                            If mSettingName <> "Settings" Then
                                'Add the current level hash table to the Key (mSettingsLevelName)
                                If mSettingsLevelName <> "" Then
                                    ' The previous group is stored only when a new group starts;
                                    ' the last group is stored after the loop. A group name seen
                                    ' twice raises on Add.
                                    mConfigurationSettingsHashTable.Add(mSettingsLevelName, mCurrentLevelHashTable)
                                End If
                                'Create a new current level hash table
                                mCurrentLevelHashTable = New Hashtable
                                mSettingsLevelName = mSettingName                    'Enter the Settings Name into the mSettingsLevelName variable 
                            End If
                        End If
                    End If
                Loop
            End With

            'Save the last section
            mConfigurationSettingsHashTable.Remove(mSettingName)
            ' Hashtable.Add raises on an existing key, so the Remove just above clears any earlier
            ' entry of that name first; Remove does nothing when the key is absent.
            mConfigurationSettingsHashTable.Add(mSettingName, mCurrentLevelHashTable)
            mConfigXMLReader.Close()            'Close the XMLTextReader

            mConfigXMLReader = Nothing      'Destroy the object.

            str.Append("Read XML File")

        Catch ex As Exception
            'Exit gracefully if no file is found, e.g. Microsoft Outlook Integration file, etc.
            Dim strmsg As String = "There was an error reading file """ & mXMLFileName & """. This may not be a configuration file."
            MsgBox(strmsg, MsgBoxStyle.Exclamation, "GALRIDEX Configuration")
            ReadError = True
        Finally
            If mConfigXMLReader IsNot Nothing Then mConfigXMLReader.Close()
        End Try
    End Sub

    Private Sub WriteAllSettingsToXMLFile(XMLFilePath As String)
        'Modified on 8/26/2002 to support the Hashtable ConfigurationSettingsHashTable
        'which is a Hashtable of Hashtable
        '
        Dim mOutputConfigXMLfile As XmlTextWriter
        Dim mConfigXMLFileName As String

        ' set up settings file object
        mConfigXMLFileName = XMLFilePath + "\GalridexConfiguration.xml"

        Try
            ' Encoding.Default is the machine's code page, so the file is written in that
            ' encoding.
            mOutputConfigXMLfile = New XmlTextWriter(mConfigXMLFileName, System.Text.Encoding.Default)

            With mOutputConfigXMLfile
                ' use indentation for readability
                .Indentation = 4
                .Formatting = Formatting.Indented

                ' write settings node
                .WriteStartElement("Settings")

                Dim hte As DictionaryEntry
                For Each hte In mConfigurationSettingsHashTable      'Get the Key


                    .WriteStartElement(CType(hte.Key, String))   'write group node name
                    For Each htp As DictionaryEntry In CType(mConfigurationSettingsHashTable.Item(hte.Key), Hashtable)
                        ' Each item element takes its group's name rather than a fixed tag. The
                        ' reader uses only the key and value attributes, and it files the last
                        ' group under the name of the last element it saw, which this naming makes
                        ' equal to that group's name.
                        .WriteStartElement(CType(hte.Key, String))
                        .WriteAttributeString("key", CType(htp.Key, String))   'write key value
                        .WriteAttributeString("value", CType(htp.Value, String))  'value
                        .WriteEndElement()
                    Next
                    .WriteEndElement()
                Next

                .WriteEndElement()

                .Close()
            End With

        Catch ex As Exception
            ' bypass error - assume default visibilities
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, "There was an error saving application settings")
        Finally
            ' The writer is still Nothing here if its constructor raised.
            If Not IsNothing(mOutputConfigXMLfile) Then mOutputConfigXMLfile.Close()
        End Try

    End Sub

    Private Function ReadINIFile() As Boolean
        'Purpose to to set up the the class level hashtable from the parameters in the INI File
        'found in the Windows Directory (using the Windows API Directory call).

        Dim mFilePath As String
        Dim mFileName As String
        Dim mWinDir As String
        Dim mLenWinDir As Integer


        mWinDir = Space(256)
        ' The API returns the number of characters written, which trims the 256-space buffer down
        ' to the directory path.
        mLenWinDir = GetWindowsDirectory(mWinDir, Len(mWinDir))
        mWinDir = Microsoft.VisualBasic.Left(mWinDir, mLenWinDir)

        mFilePath = mWinDir

        mFileName = mFilePath + "\galridex.ini"

        If System.IO.File.Exists(mFileName) = True Then
            Dim htSettings As Hashtable = Read(mFileName)
            If htSettings Is Nothing Then Return False
            ConfigurationSettingsHashTable = htSettings
            Return True
        Else
            Return False
        End If

    End Function

    Private Function Read(ByVal INIFileName As String) As Hashtable
        Dim Line As String = ""
        Dim sKey As String
        Dim sValue As String
        Dim sINIFileSection As String = ""
        Dim iDelimPos As Integer
        Dim sr As StreamReader = Nothing

        Try

            Dim mPathFileInfo As New FileInfo(INIFileName)
            If mPathFileInfo.Exists Then
                mINIFileExists = True
            Else
                mINIFileExists = False
                Return Nothing
            End If

            sr = New StreamReader(INIFileName) ' open file
            'Read in first section
            Dim iSectionPos As Integer = 1

            ' An empty file leaves Line Nothing, so IndexOf raises, the Catch shows its message
            ' and Nothing is returned.
            Line = sr.ReadLine()
            Do
                iSectionPos = Line.IndexOf("[") + 1
                Dim iSectionEnd As Integer = Line.IndexOf("]") + 1
                If iSectionPos > 0 And iSectionEnd > 0 And iSectionPos < iSectionEnd Then
                    ' Both positions are one past the bracket index. For "[Main]", iSectionPos = 1
                    ' and iSectionEnd = 6, giving Substring(1, 4) = "Main".
                    sINIFileSection = Line.Substring(iSectionPos, iSectionEnd - iSectionPos - 1)
                    If sINIFileSection = "Default Configuration" Then
                        sINIFileSection = "User Defaults"
                    End If

                    Dim sFileNameCheck As String = sINIFileSection  'For debugging
                    sINIFileSection = FileNameToSectionName(sINIFileSection)
                    Dim hashSectionKeyValues As New Hashtable

                    Line = sr.ReadLine()
                    'Added 8/26/2014 to compensate for previous bad configuration file writes.
                    Dim ReactantScreen1Visible As Integer = 0
                    Dim ProductVisible As Integer = 0
                    Do
                        If Line Is Nothing Then Exit Do
                        If Line.Trim().Length = 0 Then
                            Line = sr.ReadLine
                            Continue Do
                        End If
                        iDelimPos = Line.IndexOf("=") + 1
                        ' Every non-blank line up to the next section must contain "="; without it iDelimPos
                        ' is 0, Substring gets length -1 and raises, and the Catch reports the
                        ' section and line. Only the first "=" splits, so a value may itself
                        ' contain "=".
                        sKey = Line.Substring(0, iDelimPos - 1)
                        sValue = Line.Substring(iDelimPos)
                        ' Both reactant screens add to one count, so it ranges 0 to 2; the product
                        ' count is 0 or 1. CBool raises on a value that is not a boolean string or
                        ' number.
                        If sKey = "ReagentScreen.Visible" Or sKey = "ReagentScreen2.Visible" Then
                            If CBool(sValue) = True Then
                                ReactantScreen1Visible += 1
                            End If
                        End If
                        If sKey = "Products.Visible" Then
                            If CBool(sValue) = True Then
                                ProductVisible = 1
                            End If
                        End If
                        ' InStr returns a position and any nonzero position counts as True;
                        ' Replace changes every occurrence in the key, not just a prefix.
                        If InStr(sKey, "Graphic.") Then
                            sKey = sKey.Replace("Graphic.", "Graphic_Structure.")
                        End If
                        'Because the new connection screen has now been implemented retain these values but do not add them to the list...
                        If Not (sKey = "ReagentScreen.Visible" Or sKey = "ReagentScreen2.Visible" Or sKey = "Products.Visible") Then
                            ' Prefix renames run after the visibility keys are excluded and after
                            ' the Graphic rename, so "ReagentScreen.Graphic.Left" becomes
                            ' "ReactantPage1.Graphic_Structure.Left". The 14-character
                            ' "ReagentScreen." test cannot match "ReagentScreen2.", whose
                            ' fourteenth character is "2".
                            If sKey.Length >= 14 Then
                                If sKey.Substring(0, 14) = "ReagentScreen." Then
                                    sKey = "ReactantPage1." + sKey.Substring(14)
                                End If
                            End If
                            If sKey.Length >= 15 Then
                                If sKey.Substring(0, 15) = "ReagentScreen2." Then
                                    sKey = "ReactantPage2." + sKey.Substring(15)
                                End If
                            End If
                            If sKey.Length >= 9 Then
                                If sKey.Substring(0, 9) = "Products." Then
                                    sKey = "ProductPage1." + sKey.Substring(9)
                                End If
                            End If
                            'Modified 7/19/2010 to divide the line sizes by 10 and not the remaining properties in the Structure
                            'This constant may have to be adjusted if the user changes the screen resolution
                            If sKey.IndexOf(".Left") > 0 Or sKey.IndexOf(".Top") > 0 Or sKey.IndexOf(".Height") > 0 Or sKey.IndexOf(".Width") > 0 Then
                                ' Matching is by substring, so any key containing ".Left", ".Top",
                                ' ".Height" or ".Width" after its first character is scaled. "/"
                                ' divides as Double and Str adds a leading space for non-negative
                                ' values: "1234" gives " 123.4". CInt raises on non-numeric text.
                                sValue = Str(CInt(sValue) / 10)
                            End If

                            hashSectionKeyValues.Add(sKey, sValue)
                        End If
                        ' A line holding "[" anywhere ends the section; the outer loop then tries
                        ' it as a header and skips it if it is not a well-formed one.
                        Line = sr.ReadLine
                    Loop While Not (Line Is Nothing) AndAlso Line.IndexOf("[") < 0
                    ' The comparison uses the converted section name. Path\FileName keeps the
                    ' bracketed name as read, with "Default Configuration" already changed to
                    ' "User Defaults". A section that already holds any of these three keys raises
                    ' on Add.
                    If sINIFileSection <> "Application__Specific" And sINIFileSection <> "User__Info" Then
                        sKey = "Path\FileName"
                        sValue = sFileNameCheck
                        hashSectionKeyValues.Add(sKey, sValue)

                        'Add the number of re-actant pages that are turned on
                        sKey = "NoOfReactantPages"
                        sValue = CStr(ReactantScreen1Visible)
                        hashSectionKeyValues.Add(sKey, sValue)

                        'Add the number of product pages that are turned on
                        sKey = "NoOfProductPages"
                        sValue = CStr(ProductVisible)
                        hashSectionKeyValues.Add(sKey, sValue)
                    End If
                    ' Sections accumulate in the class-level table, so a repeated section name
                    ' raises on Add, and Read returns this same table.
                    ConfigElementsHTable.Add(sINIFileSection, hashSectionKeyValues) ' store in list

                Else
                    Line = sr.ReadLine()
                End If

            Loop Until Line Is Nothing

            sr.Close() ' close file

            Return ConfigElementsHTable

        Catch exp As Exception
            ' error
            Dim strMsg As String = "The file could not be read:" + vbCrLf & exp.Message & _
            "Section: " + sINIFileSection & vbCrLf + "Line: " + Line + vbCrLf + sb.ToString
            MessageBox.Show(strMsg)
        Finally
            If sr IsNot Nothing Then sr.Close()
        End Try

        Return Nothing

    End Function
End Class
