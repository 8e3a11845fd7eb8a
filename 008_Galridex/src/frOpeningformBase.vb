Partial Public Class frOpeningformBase
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' A class-level Dim is Private, and a Boolean field starts False on each new instance of the
    ''' form, so code reading it sees False until something in this class sets it.
    ''' </summary>
    Dim OKButtonRoutineFirst As Boolean
End Class
