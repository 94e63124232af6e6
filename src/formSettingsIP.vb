Imports System.Security.Cryptography
Imports System
Partial Public Class formSettingsIP
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Declares the controls of a Windows Forms settings window, along with per-client arrays and
    ''' an OLE DB connection string. The controls are mostly labels and two families of numbered
    ''' text boxes, txtIp and txtpt, plus txtptbroadcast and txtclientpassword. The text boxes and
    ''' labels are only declared here, and each field stays Nothing until something assigns a
    ''' control to it. One client number selects the same slot in cname2, ipm, portm, mycontrol and
    ''' mycontrol2, so related values stay aligned by index. The connection string is built once for
    ''' each instance, when the form object is created.
    ''' </summary>
    Friend WithEvents Label48 As System.Windows.Forms.Label
    Friend WithEvents Label45 As System.Windows.Forms.Label
    Friend WithEvents Label44 As System.Windows.Forms.Label
    Friend WithEvents Label43 As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    ''' <summary>
    ''' Because these fields are declared WithEvents, a handler in this class with a Handles clause
    ''' naming one of them is attached when a control is assigned to the field. If the field is
    ''' reassigned, the handler moves to the new control, and assigning Nothing detaches it.
    ''' </summary>
    Friend WithEvents txtpt54 As System.Windows.Forms.TextBox
    Friend WithEvents txtpt55 As System.Windows.Forms.TextBox
    Friend WithEvents txtpt56 As System.Windows.Forms.TextBox
    Friend WithEvents txtpt41 As System.Windows.Forms.TextBox
    Friend WithEvents txtpt42 As System.Windows.Forms.TextBox
    Friend WithEvents txtpt43 As System.Windows.Forms.TextBox
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents txtpt44 As System.Windows.Forms.TextBox
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents txtpt45 As System.Windows.Forms.TextBox
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents txtpt46 As System.Windows.Forms.TextBox
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents txtpt47 As System.Windows.Forms.TextBox
    Friend WithEvents txtpt48 As System.Windows.Forms.TextBox
    Friend WithEvents txtpt49 As System.Windows.Forms.TextBox
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents txtpt50 As System.Windows.Forms.TextBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents txtpt26 As System.Windows.Forms.TextBox
    Friend WithEvents txtpt27 As System.Windows.Forms.TextBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents txtpt28 As System.Windows.Forms.TextBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents txtpt29 As System.Windows.Forms.TextBox
    Friend WithEvents txtpt30 As System.Windows.Forms.TextBox
    Friend WithEvents txtpt31 As System.Windows.Forms.TextBox
    Friend WithEvents txtpt32 As System.Windows.Forms.TextBox
    Friend WithEvents txtpt33 As System.Windows.Forms.TextBox
    Friend WithEvents txtpt34 As System.Windows.Forms.TextBox
    Friend WithEvents txtpt35 As System.Windows.Forms.TextBox
    Friend WithEvents txtpt36 As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents txtpt37 As System.Windows.Forms.TextBox
    Friend WithEvents txtpt38 As System.Windows.Forms.TextBox
    Friend WithEvents txtpt39 As System.Windows.Forms.TextBox
    Friend WithEvents txtpt40 As System.Windows.Forms.TextBox
    ''' <summary>
    ''' The order of these declarations does not follow the numbers in the names, so the order of
    ''' these lines carries no meaning. Code that works through the boxes by number has to build the
    ''' name, for example "txtpt" &amp; 21, and look the control up by that name.
    ''' </summary>
    Friend WithEvents txtpt21 As System.Windows.Forms.TextBox
    Friend WithEvents txtpt22 As System.Windows.Forms.TextBox
    Friend WithEvents txtpt23 As System.Windows.Forms.TextBox
    Friend WithEvents txtpt24 As System.Windows.Forms.TextBox
    Friend WithEvents txtpt25 As System.Windows.Forms.TextBox
    Friend WithEvents txtpt11 As System.Windows.Forms.TextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents txtpt12 As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents txtpt13 As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents txtpt14 As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents txtpt15 As System.Windows.Forms.TextBox
    Friend WithEvents txtpt16 As System.Windows.Forms.TextBox
    Friend WithEvents txtpt17 As System.Windows.Forms.TextBox
    Friend WithEvents txtpt18 As System.Windows.Forms.TextBox
    Friend WithEvents txtpt19 As System.Windows.Forms.TextBox
    Friend WithEvents txtpt20 As System.Windows.Forms.TextBox
    Friend WithEvents txtpt10 As System.Windows.Forms.TextBox
    Friend WithEvents txtpt7 As System.Windows.Forms.TextBox
    Friend WithEvents txtpt8 As System.Windows.Forms.TextBox
    Friend WithEvents txtpt9 As System.Windows.Forms.TextBox
    Friend WithEvents txtpt4 As System.Windows.Forms.TextBox
    Friend WithEvents txtpt5 As System.Windows.Forms.TextBox
    Friend WithEvents txtpt6 As System.Windows.Forms.TextBox
    Friend WithEvents txtpt3 As System.Windows.Forms.TextBox
    Friend WithEvents Label57 As System.Windows.Forms.Label
    Friend WithEvents Label58 As System.Windows.Forms.Label
    ''' <summary>
    ''' txtptbroadcast sits outside the numbered families, like txtclientpassword, so a loop that
    ''' builds names from a prefix and a number never reaches it. It has to be read or set on its
    ''' own.
    ''' </summary>
    Friend WithEvents txtptbroadcast As System.Windows.Forms.TextBox
    Friend WithEvents Label59 As System.Windows.Forms.Label
    Friend WithEvents Label60 As System.Windows.Forms.Label
    Friend WithEvents Label61 As System.Windows.Forms.Label
    Friend WithEvents Label62 As System.Windows.Forms.Label
    Friend WithEvents txtpt2 As System.Windows.Forms.TextBox
    Friend WithEvents txtpt1 As System.Windows.Forms.TextBox
    ''' <summary>
    ''' This declaration sets no display property. Whether typed characters are masked depends on
    ''' PasswordChar or UseSystemPasswordChar being set where the control is configured.
    ''' </summary>
    Friend WithEvents txtclientpassword As System.Windows.Forms.TextBox
    Friend WithEvents txtIp98 As System.Windows.Forms.TextBox
    Friend WithEvents txtIp99 As System.Windows.Forms.TextBox
    Friend WithEvents txtIp100 As System.Windows.Forms.TextBox
    Friend WithEvents txtIp81 As System.Windows.Forms.TextBox
    Friend WithEvents Label40 As System.Windows.Forms.Label
    Friend WithEvents Label39 As System.Windows.Forms.Label
    Friend WithEvents Label38 As System.Windows.Forms.Label
    Friend WithEvents Label35 As System.Windows.Forms.Label
    Friend WithEvents Label36 As System.Windows.Forms.Label
    Friend WithEvents txtIp82 As System.Windows.Forms.TextBox
    Friend WithEvents Label33 As System.Windows.Forms.Label
    Friend WithEvents Label34 As System.Windows.Forms.Label
    Friend WithEvents Label31 As System.Windows.Forms.Label
    Friend WithEvents Label32 As System.Windows.Forms.Label
    Friend WithEvents txtIp83 As System.Windows.Forms.TextBox
    Friend WithEvents Label28 As System.Windows.Forms.Label
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents Label29 As System.Windows.Forms.Label
    Friend WithEvents Label30 As System.Windows.Forms.Label
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents Label37 As System.Windows.Forms.Label
    Friend WithEvents Label41 As System.Windows.Forms.Label
    Friend WithEvents Label42 As System.Windows.Forms.Label
    Friend WithEvents Label46 As System.Windows.Forms.Label
    Friend WithEvents txtIp84 As System.Windows.Forms.TextBox
    ''' <summary>
    ''' The Text of a TextBox is always a String, and an empty box gives an empty string, not
    ''' Nothing. A value read from these boxes must be checked and converted before it is used as a
    ''' number or an address.
    ''' </summary>
    Friend WithEvents txtIp10 As System.Windows.Forms.TextBox
    Friend WithEvents txtIp9 As System.Windows.Forms.TextBox
    Friend WithEvents txtIp8 As System.Windows.Forms.TextBox
    Friend WithEvents txtIp85 As System.Windows.Forms.TextBox
    Friend WithEvents txtIp86 As System.Windows.Forms.TextBox
    Friend WithEvents txtIp87 As System.Windows.Forms.TextBox
    Friend WithEvents txtIp7 As System.Windows.Forms.TextBox
    Friend WithEvents txtIp88 As System.Windows.Forms.TextBox
    Friend WithEvents txtIp6 As System.Windows.Forms.TextBox
    Friend WithEvents txtIp5 As System.Windows.Forms.TextBox
    Friend WithEvents txtIp4 As System.Windows.Forms.TextBox
    Friend WithEvents txtIp3 As System.Windows.Forms.TextBox
    Friend WithEvents txtIp2 As System.Windows.Forms.TextBox
    Friend WithEvents txtIp1 As System.Windows.Forms.TextBox
    Friend WithEvents txtIp15 As System.Windows.Forms.TextBox
    Friend WithEvents txtIp14 As System.Windows.Forms.TextBox
    Friend WithEvents txtIp13 As System.Windows.Forms.TextBox
    Friend WithEvents txtIp12 As System.Windows.Forms.TextBox
    Friend WithEvents txtIp11 As System.Windows.Forms.TextBox
    Friend WithEvents txtIp29 As System.Windows.Forms.TextBox
    Friend WithEvents txtIp89 As System.Windows.Forms.TextBox
    Friend WithEvents txtIp28 As System.Windows.Forms.TextBox
    Friend WithEvents txtIp27 As System.Windows.Forms.TextBox
    Friend WithEvents txtIp90 As System.Windows.Forms.TextBox
    Friend WithEvents txtIp91 As System.Windows.Forms.TextBox
    Friend WithEvents txtIp92 As System.Windows.Forms.TextBox
    Friend WithEvents txtIp93 As System.Windows.Forms.TextBox
    Friend WithEvents txtIp94 As System.Windows.Forms.TextBox
    ''' <summary>
    ''' Label fields are Friend, so any code in the same assembly can read or change their Text
    ''' directly, not just this form.
    ''' </summary>
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents txtIp95 As System.Windows.Forms.TextBox
    Friend WithEvents txtIp96 As System.Windows.Forms.TextBox
    Friend WithEvents txtIp66 As System.Windows.Forms.TextBox
    Friend WithEvents txtIp67 As System.Windows.Forms.TextBox
    Friend WithEvents txtIp68 As System.Windows.Forms.TextBox
    Friend WithEvents txtIp74 As System.Windows.Forms.TextBox
    Friend WithEvents txtIp61 As System.Windows.Forms.TextBox
    Friend WithEvents txtIp80 As System.Windows.Forms.TextBox
    Friend WithEvents txtIp73 As System.Windows.Forms.TextBox
    Friend WithEvents txtIp69 As System.Windows.Forms.TextBox
    Friend WithEvents txtIp79 As System.Windows.Forms.TextBox
    Friend WithEvents txtIp78 As System.Windows.Forms.TextBox
    Friend WithEvents txtIp77 As System.Windows.Forms.TextBox
    Friend WithEvents txtIp76 As System.Windows.Forms.TextBox
    Friend WithEvents txtIp71 As System.Windows.Forms.TextBox
    Friend WithEvents txtIp75 As System.Windows.Forms.TextBox

    ''' <summary>
    ''' components starts as Nothing. Code that disposes it has to check for Nothing first.
    ''' </summary>
    Private components As System.ComponentModel.IContainer

#Region " Deklarasyon "

    ''' <summary>
    ''' ipcount starts at 0 for every new instance of this form and keeps its value only for the
    ''' life of that instance.
    ''' </summary>
    Dim ipcount As Integer
    ''' <summary>
    ''' cname starts as Nothing. Nothing compares equal to an empty string with the VB = operator,
    ''' but calling a String method on it throws.
    ''' </summary>
    Dim cname As String
    ''' <summary>
    ''' ctrl is Nothing until assigned. Reaching any member through it before then throws
    ''' NullReferenceException.
    ''' </summary>
    Dim ctrl As Control
    ''' <summary>
    ''' These arrays, like cname2, ipm and portm below, are indexed by client number. An upper bound
    ''' of 100 gives index 0 to 100, so client numbers 1 to 100 fit and slot 0 stays empty.
    ''' </summary>
    Dim mycontrol(100) As Control, mycontrol2(100) As Control
    ''' <summary>
    ''' Every element of cname2 starts as Nothing. A loop over all 101 slots therefore finds Nothing
    ''' in any slot that has not been filled yet, slot 0 included.
    ''' </summary>
    Dim cname2(100) As String
    ''' <summary>
    ''' ipm and portm share one Dim line but are two separate arrays, each with 101 elements. portm
    ''' holds strings, so a port must be parsed before numeric use. For example,
    ''' Integer.Parse("8080") gives 8080, while Nothing, an empty string or non-numeric text throws.
    ''' </summary>
    Dim ipm(100) As String, portm(100) As String
    ''' <summary>
    ''' Because i is a form field and not a local, it keeps its value between calls and is shared by
    ''' every method of this form that uses it. A loop on i has to set it before starting, and two
    ''' loops on i cannot run nested inside each other without disturbing one another.
    ''' </summary>
    Dim i As Integer

    ''' <summary>
    ''' The initializer runs once as each instance is constructed, so it captures dbp and the base
    ''' directory at that moment, and a later change to dbp does not reach this string.
    ''' BaseDirectory normally ends with a path separator, so the file name can be appended
    ''' directly, giving for example C:\App\interopt.dll. Jet opens the named file as an Access
    ''' database whatever its extension, using dbp as the database password. The Jet 4.0 OLE DB
    ''' provider exists only for 32-bit processes, so opening a connection with this string fails in
    ''' a 64-bit process.
    ''' </summary>
    Dim myconnectionstringtime As String = "Provider=Microsoft.Jet.oLEDB.4.0;Data Source=" & AppDomain.CurrentDomain.BaseDirectory & "interopt.dll;Jet OLEDB:Database Password=" & dbp
#End Region

End Class
