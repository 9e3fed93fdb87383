''' <summary>
''' Page class that only declares its title span, print-area div, grid and form as server controls.
''' </summary>
Public Class EMR_PrintPreview
    Inherits System.Web.UI.Page

    Protected WithEvents spTitle As HtmlGenericControl
    Protected WithEvents PrintAreaDiv As HtmlGenericControl
    Protected WithEvents grdList As GridView
    Protected WithEvents frmPrintPreview As HtmlForm
End Class
