' An empty module; the file only brings forms, serialization, printing and reporting namespaces
' into scope.
Imports System.Windows.Forms
Imports System.Xml.Serialization
Imports System.Drawing.Printing

Imports Microsoft.Reporting.WinForms


Module MD_Report

End Module
