Imports System.Drawing.Drawing2D
Imports System.Data.SqlClient
Imports System.Drawing.Printing
Imports System.Math

Partial Public Class frmEkleSoru

    Inherits System.Windows.Forms.Form

End Class
