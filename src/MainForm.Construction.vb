' Holds the main form's shared state: a registry root, fixed-size arrays for per-station forms,
' buttons and addresses, and Jet OLE DB connection strings to files beside the executable, each
' using the password dbp. The constructor builds the controls with autoscaling off, and Dispose
' frees the designer components before the base form.
Imports Microsoft.Win32

Partial Public Class MainForm
    Inherits System.Windows.Forms.Form
    Public Reg As RegistryKey = Registry.LocalMachine
    ''' <summary>
    ''' A bound of 101 gives indices 0 through 101, so each of these arrays has 102 slots.
    ''' </summary>
    Dim frm(101) As Form1
    Dim MyButton(101) As Button
    Dim myip(101), computername(101) As String
    ''' <summary>
    ''' Field initializers run when the form is created, so dbp must already hold its value by then.
    ''' </summary>
    Dim myconnectionstringsale As [String] = "Provider=Microsoft.Jet.oLEDB.4.0;Data Source=" & AppDomain.CurrentDomain.BaseDirectory & _
        "interops.dll;Jet OLEDB:Database Password=" & dbp
    Dim myconnectionstringtime As [String] = "Provider=Microsoft.Jet.oLEDB.4.0;Data Source=" & AppDomain.CurrentDomain.BaseDirectory & _
        "interopt.dll;Jet OLEDB:Database Password=" & dbp
    Dim myconnectionstringcust As [String] = "Provider=Microsoft.Jet.oLEDB.4.0;Data Source=" & AppDomain.CurrentDomain.BaseDirectory & _
        "interocu.dll;Jet OLEDB:Database Password=" & dbp
    Dim myconnectionstringsalebackuptemp As [String] = "Provider=Microsoft.Jet.oLEDB.4.0;Data Source=" & AppDomain.CurrentDomain.BaseDirectory & _
        "intemps.dll;Jet OLEDB:Database Password=" & dbp
    Dim myconnectionstringtimebackuptemp As [String] = "Provider=Microsoft.Jet.oLEDB.4.0;Data Source=" & AppDomain.CurrentDomain.BaseDirectory & _
        "intempt.dll;Jet OLEDB:Database Password=" & dbp
    Dim myconnectionstringcustbackuptemp As [String] = "Provider=Microsoft.Jet.oLEDB.4.0;Data Source=" & AppDomain.CurrentDomain.BaseDirectory & _
        "intempc.dll;Jet OLEDB:Database Password=" & dbp

    Public Sub New()
        MyBase.New()
        InitializeComponent()
        ' The layout is for the 1024 x 768 client area that mainform_Load sets. Scaling it to a
        ' wider default font first would push the top-anchored station buttons off the left edge
        ' when Load shrinks the window back.
        Me.AutoScale = False
    End Sub

    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Designer components are released only when disposing is True; the base call runs either
        ' way.
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

End Class
