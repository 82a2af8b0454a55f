''' <summary>
''' The help window.
''' </summary>
Public Class frmHelp
    Inherits DevExpress.XtraEditors.XtraForm

End Class
