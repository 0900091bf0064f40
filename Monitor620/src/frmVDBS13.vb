''' <summary>
''' frmVDBS00 declares this window and handles its Closed event, but its list opens no item on it.
''' </summary>
Public Class frmVDBS13
    Inherits System.Windows.Forms.Form
End Class
