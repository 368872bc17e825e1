' Stand-in for the DevExpress WinForms suite, which can't be had here: only the types and members the program uses.
Namespace DevExpress.XtraEditors
    Public Class XtraForm
        Inherits Form
    End Class
End Namespace
