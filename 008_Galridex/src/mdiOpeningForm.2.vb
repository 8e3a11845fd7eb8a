Imports System.Data.SqlClient
Imports System.Drawing.Printing
Imports System.Windows.Forms.Control
Imports System.Security.Cryptography.MD5CryptoServiceProvider
Imports System.Math

Partial Public Class mdiOpeningForm
    Inherits Form

#Region " Declarations "

    '/// Designer Box ///

#End Region

End Class
