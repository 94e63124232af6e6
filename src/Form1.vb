' Declares the state of the main Windows form: three OLE DB connection strings to
' password-protected Jet database files in the application folder, the controls, timers and menu
' items the form owns, and private fields that hold counters, amounts, integer flags and TCP
' objects. The constructor builds the control tree through InitializeComponent, and Dispose
' releases the component container before the base form tears down its window. The connection
' strings are instance field initializers, so they are built inside the constructor, after
' MyBase.New and before InitializeComponent. The WithEvents controls let event procedures bind to
' them through Handles clauses.
Imports System.Data.OleDb
Imports System.Threading
Imports System.Net.Sockets
Imports System.Math
Imports System.Net.IPAddress
Imports System.IO
Imports System.Data.SqlClient
Imports VB = Microsoft.VisualBasic
Imports System.Management
Imports System.Net.Mail
Imports Microsoft.VisualBasic.FileIO
Imports CrystalDecisions.CrystalReports.Engine
Imports ADODB
Imports System.Char
Imports System.Object
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Jet 4.0 OLE DB connection string whose Data Source is a file in the application's base
    ''' directory; AppDomain.BaseDirectory normally ends with a path separator, which is why the
    ''' file name is appended with no separator of its own.
    ''' </summary>
    Dim myconnectionstringsale As String = "Provider=Microsoft.Jet.oLEDB.4.0;Data Source=" & AppDomain.CurrentDomain.BaseDirectory & "interops.dll;Jet OLEDB:Database Password=" & Module1.dbp
    ''' <summary>
    ''' Same provider and password keyword as the string above, differing only in the file name, so
    ''' each of the three strings opens a separate database file and a change to the provider or
    ''' password part has to be repeated in all three.
    ''' </summary>
    Dim myconnectionstringcust As String = "Provider=Microsoft.Jet.oLEDB.4.0;Data Source=" & AppDomain.CurrentDomain.BaseDirectory & "interocu.dll;Jet OLEDB:Database Password=" & Module1.dbp
    ''' <summary>
    ''' Like the two above, this is evaluated once per form instance while the constructor runs, so
    ''' Module1.dbp must already hold its value when the form is created; a later change to it does
    ''' not reach these strings.
    ''' </summary>
    Dim myconnectionstringtime As String = "Provider=Microsoft.Jet.oLEDB.4.0;Data Source=" & AppDomain.CurrentDomain.BaseDirectory & "interopt.dll;Jet OLEDB:Database Password=" & Module1.dbp
#Region " Windows Form Designer generated code "

    ''' <summary>
    ''' Order inside the constructor: MyBase.New sets up the base Form, the field initializers above
    ''' run next, and InitializeComponent then creates the controls declared below; code added after
    ''' that call can rely on those controls existing.
    ''' </summary>
    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call

    End Sub

    'Form overrides dispose to clean up the component list.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Managed components are released only when disposing is True, meaning an explicit Dispose
        ' call, because during finalization other managed objects may already have been collected.
        If disposing Then
            ' components stays Nothing when no designer component needed a container, so this
            ' check prevents a NullReferenceException.
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        ' The base call runs on both paths and last, so the form's controls and window handle are
        ' released after the component container.
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' These fields hold Nothing until InitializeComponent assigns them, so touching them earlier,
    ''' for example from a field initializer, raises a NullReferenceException.
    ''' </summary>
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    ''' <summary>
    ''' Windows Forms timers raise Tick on the UI thread, so their handlers can read and write these
    ''' labels and text boxes directly without Invoke, but a slow handler also blocks the form while
    ''' it runs.
    ''' </summary>
    Friend WithEvents Timerpausedcountall As System.Windows.Forms.Timer
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Timerpromo As System.Windows.Forms.Timer
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Timernotify25 As System.Windows.Forms.Timer
    Friend WithEvents Timernotify20 As System.Windows.Forms.Timer
    Friend WithEvents lblamount20 As System.Windows.Forms.Label
    Friend WithEvents DataGrid1 As System.Windows.Forms.DataGrid
    Friend WithEvents lblamount25 As System.Windows.Forms.Label
    Friend WithEvents lblnotify20 As System.Windows.Forms.Label
    Friend WithEvents lblnotify25 As System.Windows.Forms.Label
    Friend WithEvents txtnotifyminutes20 As System.Windows.Forms.TextBox
    Friend WithEvents txtnotifyminutes25 As System.Windows.Forms.TextBox
    Friend WithEvents lblin1 As System.Windows.Forms.Label
    Friend WithEvents lblindeleted As System.Windows.Forms.Label
    Friend WithEvents lblamountall As System.Windows.Forms.Label
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents lblpassword As System.Windows.Forms.Label
    Friend WithEvents lblamountview As System.Windows.Forms.Label
    Friend WithEvents lblname As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents lblamountbig As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Label43 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents ComboBox1 As System.Windows.Forms.ComboBox
    Friend WithEvents txtpassword As System.Windows.Forms.TextBox
    Friend WithEvents lblbtnintemp As System.Windows.Forms.Label
    Friend WithEvents lblpauserestores As System.Windows.Forms.Label
    Friend WithEvents lbltimecounts20 As System.Windows.Forms.Label
    Friend WithEvents lbltimecounts25 As System.Windows.Forms.Label
    Friend WithEvents Label44 As System.Windows.Forms.Label
    Friend WithEvents lblrbn As System.Windows.Forms.Label
    Friend WithEvents Label45 As System.Windows.Forms.Label
    Friend WithEvents TimerItems As System.Windows.Forms.Timer
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents GroupBox5 As System.Windows.Forms.GroupBox
    Friend WithEvents lblnotifyall As System.Windows.Forms.Label
    Friend WithEvents Lblwarning As System.Windows.Forms.Label
    Friend WithEvents lbltimeall As System.Windows.Forms.Label
    Friend WithEvents lbl20 As System.Windows.Forms.Label
    Friend WithEvents Rbn25 As System.Windows.Forms.RadioButton
    Friend WithEvents Rbn20 As System.Windows.Forms.RadioButton
    Friend WithEvents lbl25 As System.Windows.Forms.Label
    Friend WithEvents Label48 As System.Windows.Forms.Label
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label50 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents lblcompname As System.Windows.Forms.Label
    Friend WithEvents Timer2 As System.Windows.Forms.Timer
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents lblcheckduplicatelogin As System.Windows.Forms.Label
    Friend WithEvents Label51 As System.Windows.Forms.Label
    Friend WithEvents Label52 As System.Windows.Forms.Label
    Friend WithEvents Label53 As System.Windows.Forms.Label
    Friend WithEvents Label54 As System.Windows.Forms.Label
    Friend WithEvents Label55 As System.Windows.Forms.Label
    Friend WithEvents Label56 As System.Windows.Forms.Label
    Friend WithEvents Label57 As System.Windows.Forms.Label
    Friend WithEvents Label58 As System.Windows.Forms.Label
    Friend WithEvents Label59 As System.Windows.Forms.Label
    Friend WithEvents Label60 As System.Windows.Forms.Label
    Friend WithEvents Label61 As System.Windows.Forms.Label
    Friend WithEvents Label62 As System.Windows.Forms.Label
    Friend WithEvents Label63 As System.Windows.Forms.Label
    Friend WithEvents Label64 As System.Windows.Forms.Label
    Friend WithEvents Label65 As System.Windows.Forms.Label
    Friend WithEvents Label66 As System.Windows.Forms.Label
    Friend WithEvents Label67 As System.Windows.Forms.Label
    Friend WithEvents Label68 As System.Windows.Forms.Label
    Friend WithEvents Label69 As System.Windows.Forms.Label
    Friend WithEvents Label70 As System.Windows.Forms.Label
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents lblcompnametemp As System.Windows.Forms.Label
    Friend WithEvents btnMiscSales As System.Windows.Forms.Button
    Friend WithEvents btnIn As System.Windows.Forms.Button
    Friend WithEvents btnOut As System.Windows.Forms.Button
    Friend WithEvents btnCancel As System.Windows.Forms.Button
    Friend WithEvents btnSubmit As System.Windows.Forms.Button
    Friend WithEvents btnNew As System.Windows.Forms.Button
    Friend WithEvents btnRefresh As System.Windows.Forms.Button
    Friend WithEvents lblmiscsalesamounttemp As System.Windows.Forms.Label
    Friend WithEvents lblPromoDiscountAmount As System.Windows.Forms.Label
    Friend WithEvents lblPresentHoursAccumulatedAmount As System.Windows.Forms.Label
    Friend WithEvents lblPreviousDiscountAmount As System.Windows.Forms.Label
    Friend WithEvents lblPresentUsageAmount As System.Windows.Forms.Label
    Friend WithEvents lblPastHoursAccumulatedAmount As System.Windows.Forms.Label
    Friend WithEvents lblMiscSalesAmount As System.Windows.Forms.Label
    Friend WithEvents lbltransaction As System.Windows.Forms.Label
    Friend WithEvents TimerReconnect As System.Windows.Forms.Timer
    Friend WithEvents ContextMenu1 As System.Windows.Forms.ContextMenu
    Friend WithEvents mnuFreeSession As System.Windows.Forms.MenuItem
    Friend WithEvents lbltransactiontype As System.Windows.Forms.Label
    Friend WithEvents lblPromoDiscountAmounttoclient As System.Windows.Forms.Label
    Friend WithEvents lblemplogin As System.Windows.Forms.Label
    Friend WithEvents lblnetcount As System.Windows.Forms.Label
    Friend WithEvents Timeroktooutnopromo As System.Windows.Forms.Timer
    Friend WithEvents Timeroktooutpromo As System.Windows.Forms.Timer
    Friend WithEvents Timeroktoresume20 As System.Windows.Forms.Timer
    Friend WithEvents Timeroktoresume25 As System.Windows.Forms.Timer
    Friend WithEvents lbltp As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Timerkeepconnectionalive As System.Windows.Forms.Timer
    Friend WithEvents mnuchangerate As System.Windows.Forms.MenuItem
    Friend WithEvents Timerdelaybtnin As System.Windows.Forms.Timer
    Friend WithEvents Timerdelaybtnout As System.Windows.Forms.Timer
    Friend WithEvents lbltemp As System.Windows.Forms.Label
    Friend WithEvents lblpbt As System.Windows.Forms.Label
    Friend WithEvents mnucloseclientprogram As System.Windows.Forms.MenuItem
    Friend WithEvents mnudonotrunclient As System.Windows.Forms.MenuItem
    Friend WithEvents Label15 As System.Windows.Forms.Label

#End Region

    ''' <summary>
    ''' State flags are Integers rather than Booleans; the comments beside them give the meaning of
    ''' 0 and 1, and a value other than those matches neither described state.
    ''' </summary>
    Private clientreinitializingflag As Integer '=0 if not in y=1 if has just clicked re-initialialize
    Private gotonconnecttotaltimeflag As Integer '=0 if totaltimeonconnect retreived already y=1 if still to retreive 
    Private onconnecttotaltime As Double '=ontimecounts20+ontimecounts25-prevousamountallocated
    Private clientstillingraceflag As Integer '=0 if not ingrace y=1 if just pressed in and ingrace
    Private reinitializingflag As Integer '=0 if reinitalize is off y=1 if on
    Private notconnectedoutflag As Integer '=0 if not yet notconnectedout y=1 if already notconnectedout
    Private notconnectedinflag As Integer '=0 if not yet notconnectedin y=1 if already notconnectedin from notconnectedout
    Private notconnectedresumeflag As Integer '=0 if not yet notconnectedresume y=1 if already notconnectedresume
    ''' <summary>
    ''' Public, unlike the neighbouring flags, so code outside this form can read or reset it.
    ''' </summary>
    Public IsSendsystime As Integer '=0 if system time not yet sent to this client y=1 if sent
    Private gpc As Double
    Private clientgrosspcrental As Double 'clientgrosspcrental = pcrental factored with promodiscount to client minus prevousamountallocated
    Private emplogin As String
    Private tnumserverfromclient As Integer
    Private tnumserverold As Integer
    Private oktooutflag As Integer
    Private oktoresumeflag As Integer
    Private freesessionflag As Integer
    Private clientstatus As String
    Private clientratemessage As String
    Private miscamountclientchangedflag As Integer
    ''' <summary>
    ''' Date fields default to DateTime.MinValue until assigned, not Nothing, so an unset value has
    ''' to be detected by comparing against that minimum.
    ''' </summary>
    Private dateloginsales As Date
    Private datesales As Date
    ''' <summary>
    ''' Time counters are Double, so fractional counts survive arithmetic; the 20, 25 and all
    ''' suffixes match the naming of the 20/25 radio buttons, labels and timers declared above.
    ''' </summary>
    Private tcounts20 As Double
    Private tcounts25 As Double
    Private tcountsall As Double
    Private inttnotify25 As Integer
    Private inttnotify20 As Integer
    Private inttnotifyall As Integer
    Private dblAmount20 As Double
    Private dblAmount25 As Double
    Private dblAmountall As Double
    Private dblAmountallafterpromo As Double
    Private comboboxtemp As String
    Private comboboxtemp2 As String
    Private passwordtemp2 As String


    Private taccumprevious20 As Double
    Private taccumprevious25 As Double
    Private taccumpresent20 As Double
    Private taccumpresent25 As Double
    Private taccumpreviousall As Double
    Private taccumpresentall As Double
    Private touts As Integer
    Private tpromoavailed As Integer

    Private intnotifybalance25 As Integer
    Private intnotifybalance20 As Integer
    Private intnotifybalanceall As Integer
    Private dblitemsamount As Double

    ''' <summary>
    ''' Declared Double despite the int prefix, so these two counts can hold fractions; code that
    ''' needs whole numbers must convert explicitly.
    ''' </summary>
    Private intpromocount As Double
    Private intpreviousaccumcount As Double


    Private dblaccumulateddiscount As Double
    Private timeleft As Double
    Private dbldiscountindex As Double
    Private dblnetamount As Double
    ''' <summary>
    ''' Holds a FormMiscSale reference that is Nothing until something assigns it.
    ''' </summary>
    Private frmmSales As FormMiscSale
    Private strtimein As String
    Private strtimeout As String
    Private strtimepaused As String
    Private tout As Date
    Private dblDiscount As Double
    Private dblHoursPaused As Double
    ''' <summary>
    ''' Public so other code can set the peer address and port; the address is kept as a string and
    ''' has to be parsed, for example with IPAddress.Parse, before it can be used as an IPAddress.
    ''' </summary>
    Public sendeeIp As String
    ''' <summary>
    ''' A valid TCP port lies between 0 and 65535; TcpClient and TcpListener reject values outside
    ''' that range with ArgumentOutOfRangeException.
    ''' </summary>
    Public sendeePort As Integer
    Private initialTime As Date    'initial
    Private intGracePeriodCountDown As Integer
    Private promohoursavailed As Double

    'for Promos
    Private tcounts20accum As Integer
    ''' <summary>
    ''' Unlike tcounts20 and tcounts25 these accumulators are Integer, so assigning a Double to them
    ''' rounds to the nearest even number at a tie: 2.5 becomes 2 and 3.5 becomes 4.
    ''' </summary>
    Private tcounts25accum As Integer
    Private tcountsallaccum As Integer

    Private pauseds As Double
    Private computernumber As Integer
    ''' <summary>
    ''' Because this field is named Stream, inside this class the unqualified name Stream refers to
    ''' the field rather than the System.IO.Stream type, so the type has to be written as IO.Stream
    ''' here. A NetworkStream taken from a TcpClient through GetStream is tied to that client, and
    ''' closing the client closes the stream too.
    ''' </summary>
    Private Stream As NetworkStream
    Private Client As TcpClient

    Private clientreconnect As Integer
    Private tnumserver As Integer

    Private transactiontype As String
    Private returnedData As String


    ''' <summary>
    ''' TcpListener.AcceptTcpClient and NetworkStream.Read block the calling thread until data or a
    ''' connection arrives, so calling them on the UI thread would freeze the form and stop its
    ''' timers from ticking.
    ''' </summary>
    Private Listener As TcpListener

    ''' <summary>
    ''' A thread started through this field runs outside the UI thread, so it must not touch the
    ''' controls above directly; Control.Invoke or BeginInvoke marshals such updates back, and
    ''' setting IsBackground to True keeps the thread from holding the process open after the form
    ''' closes.
    ''' </summary>
    Private thdTcp As Thread

End Class
