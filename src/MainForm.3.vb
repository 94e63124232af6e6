Option Strict Off
Option Explicit On

Imports System.Threading
Imports System.Net.WebRequestMethods
Imports System.Data.OleDb

Partial Public Class MainForm
    Inherits System.Windows.Forms.Form

End Class
