' Stand-in for the RichTextBoxEx library (RTBExVB): the names the program's Imports lines name,
' RTBExVB.LocalizeRTB and SetConfigurationSpace.RTBEx. The program calls no member of either.
Public Class LocalizeRTB
End Class

Namespace Global.SetConfigurationSpace
    Public Class RTBEx
    End Class
End Namespace
