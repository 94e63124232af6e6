Imports ADODB
Imports System.Math
Imports System.Char
Imports System.Data.SqlClient

Imports System.Object

Partial Public Class Form1
	Inherits System.Windows.Forms.Form

#Region " Windows Form Designer generated code "

#End Region

End Class
