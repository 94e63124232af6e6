Imports System.Data.SqlClient
Imports System.Data.OleDb
Imports System.Math
Imports VB = Microsoft.VisualBasic


Imports System.Management
Imports System.Threading
Imports System.Net.Mail
Imports Microsoft.VisualBasic.FileIO
Imports CrystalDecisions.CrystalReports.Engine

Partial Public Class Form1
    Inherits System.Windows.Forms.Form
#Region " Windows Form Designer generated code "

#End Region
End Class
