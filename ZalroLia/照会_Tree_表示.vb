Imports System.Windows.Forms

Imports System.Drawing.Printing

Imports Microsoft.Reporting.WinForms


Partial Public Class 照会_Tree_表示


End Class
