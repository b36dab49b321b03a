Imports System.Drawing
Imports System.Drawing.Drawing2D
Imports System.ComponentModel
Imports System.Windows.Forms
Imports System.Data.OleDb
Imports System.Data.SqlClient
Imports System.Media
Imports Microsoft.Win32
Imports RareFind.DigitalDocumentCreation

Partial Public Class pointForm
    Inherits System.Windows.Forms.Form


#Region " Windows Form Designer generated code "

#End Region

End Class
