' Declares the empty class inv_rol; the imported XtraReports namespace is not used here.
Imports DevExpress.XtraReports.UI

Public Class inv_rol
End Class
