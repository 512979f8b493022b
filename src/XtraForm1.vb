' Declares class XtraForm1; this part adds no members of its own.
Imports DevExpress.XtraEditors
Public Class XtraForm1

End Class
