Imports ADODB 'ADODB
Imports JRO.JetEngine 'jro
Imports System.Net.WebRequestMethods
Partial Public Class MainForm
    Inherits System.Windows.Forms.Form



#Region " Windows Form Designer generated code "

    ''' <summary>
    ''' Each control field here is declared WithEvents, so any method of this class that names the
    ''' field in a Handles clause is attached when the field is assigned. Assigning a different
    ''' control to the same field moves those handlers to the new control, and setting it to Nothing
    ''' detaches them.
    ''' </summary>
    Friend WithEvents mnusendempnametoclients As System.Windows.Forms.MenuItem
    Friend WithEvents mnunote As System.Windows.Forms.MenuItem
    ''' <summary>
    ''' A System.Windows.Forms.Timer raises Tick on the UI thread, so its handler can change
    ''' controls directly. While a handler runs, no other Tick or UI event is processed, so a slow
    ''' handler freezes the form. Ticks do not overlap and are not queued up. A new Timer is
    ''' disabled until Enabled is set to True or Start is called.
    ''' </summary>
    Friend WithEvents Timerpauseallenable As System.Windows.Forms.Timer
    Friend WithEvents mnusendsettings As System.Windows.Forms.MenuItem
    Friend WithEvents Timeroktotransfer2 As System.Windows.Forms.Timer
    Friend WithEvents mnuabout As System.Windows.Forms.MenuItem
    Friend WithEvents TimerChangeTime As System.Windows.Forms.Timer
    ''' <summary>
    ''' The lblNet fields run from lblNet1 to lblNet100, with each number declared once, and they
    ''' are listed here in no numeric order. To find one by its number, look it up by name, not by
    ''' its place in this list.
    ''' </summary>
    Friend WithEvents lblNet88 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents lblNet48 As System.Windows.Forms.Label
    Friend WithEvents lblNet91 As System.Windows.Forms.Label
    Friend WithEvents lblNet94 As System.Windows.Forms.Label
    Friend WithEvents lblNet92 As System.Windows.Forms.Label
    Friend WithEvents lblNet95 As System.Windows.Forms.Label
    Friend WithEvents lblNet93 As System.Windows.Forms.Label
    Friend WithEvents lblNet96 As System.Windows.Forms.Label
    Friend WithEvents lblNet99 As System.Windows.Forms.Label
    Friend WithEvents lblNet97 As System.Windows.Forms.Label
    Friend WithEvents lblNet100 As System.Windows.Forms.Label
    Friend WithEvents lblNet98 As System.Windows.Forms.Label
    Friend WithEvents lblNet81 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents lblNet84 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents lblNet82 As System.Windows.Forms.Label
    Friend WithEvents lblNet85 As System.Windows.Forms.Label
    Friend WithEvents lblNet83 As System.Windows.Forms.Label
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents lblNet86 As System.Windows.Forms.Label
    Friend WithEvents lblNet89 As System.Windows.Forms.Label
    ''' <summary>
    ''' The numbered Button fields are listed in no numeric order, so a button's place in this list
    ''' says nothing about its number or where it sits on the form.
    ''' </summary>
    Friend WithEvents Button4 As System.Windows.Forms.Button
    Friend WithEvents lblNet87 As System.Windows.Forms.Label
    Friend WithEvents lblNet90 As System.Windows.Forms.Label
    Friend WithEvents Button5 As System.Windows.Forms.Button
    Friend WithEvents Button6 As System.Windows.Forms.Button
    Friend WithEvents Button7 As System.Windows.Forms.Button
    Friend WithEvents Button8 As System.Windows.Forms.Button
    Friend WithEvents lblNet71 As System.Windows.Forms.Label
    Friend WithEvents lblNet74 As System.Windows.Forms.Label
    Friend WithEvents lblNet72 As System.Windows.Forms.Label
    ''' <summary>
    ''' One ToolTip component gives hover text for any number of controls, one string per control.
    ''' It belongs to this form's component container, so it is disposed together with the form.
    ''' </summary>
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents Button9 As System.Windows.Forms.Button
    Friend WithEvents Button10 As System.Windows.Forms.Button
    ''' <summary>
    ''' MainMenu and MenuItem make up the classic Windows Forms menu. An item's Click event fires
    ''' only for items with no child items, so the top-level mnuFile, mnuEdit, mnuView and mnuTools
    ''' items open their submenus and do not raise Click for a choice.
    ''' </summary>
    Friend WithEvents MainMenu1 As System.Windows.Forms.MainMenu
    Friend WithEvents lblNet75 As System.Windows.Forms.Label
    Friend WithEvents lblNet73 As System.Windows.Forms.Label
    Friend WithEvents lblNet76 As System.Windows.Forms.Label
    Friend WithEvents lblNet79 As System.Windows.Forms.Label
    Friend WithEvents lblNet77 As System.Windows.Forms.Label
    Friend WithEvents lblNet80 As System.Windows.Forms.Label
    Friend WithEvents Button11 As System.Windows.Forms.Button
    Friend WithEvents lblNet78 As System.Windows.Forms.Label
    Friend WithEvents lblNet61 As System.Windows.Forms.Label
    Friend WithEvents lblNet64 As System.Windows.Forms.Label
    Friend WithEvents lblNet62 As System.Windows.Forms.Label
    Friend WithEvents lblNet65 As System.Windows.Forms.Label
    Friend WithEvents lblNet63 As System.Windows.Forms.Label
    Friend WithEvents lblNet66 As System.Windows.Forms.Label
    Friend WithEvents lblNet69 As System.Windows.Forms.Label
    Friend WithEvents lblNet67 As System.Windows.Forms.Label
    Friend WithEvents lblNet70 As System.Windows.Forms.Label
    Friend WithEvents lblNet68 As System.Windows.Forms.Label
    Friend WithEvents lblNet51 As System.Windows.Forms.Label
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents lblNet54 As System.Windows.Forms.Label
    Friend WithEvents lblNet52 As System.Windows.Forms.Label
    Friend WithEvents lblNet55 As System.Windows.Forms.Label
    Friend WithEvents lblNet53 As System.Windows.Forms.Label
    Friend WithEvents lblNet56 As System.Windows.Forms.Label
    Friend WithEvents lblNet59 As System.Windows.Forms.Label
    Friend WithEvents lblNet57 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents lblNet60 As System.Windows.Forms.Label
    Friend WithEvents lblNet58 As System.Windows.Forms.Label
    Friend WithEvents lblNet41 As System.Windows.Forms.Label
    Friend WithEvents lblNet44 As System.Windows.Forms.Label
    Friend WithEvents Button12 As System.Windows.Forms.Button
    Friend WithEvents lblNet42 As System.Windows.Forms.Label
    Friend WithEvents lblNet45 As System.Windows.Forms.Label
    Friend WithEvents lblNet43 As System.Windows.Forms.Label
    Friend WithEvents lblNet46 As System.Windows.Forms.Label
    Friend WithEvents lblNet49 As System.Windows.Forms.Label
    Friend WithEvents lblNet47 As System.Windows.Forms.Label
    Friend WithEvents lblNet50 As System.Windows.Forms.Label
    Friend WithEvents lblNet31 As System.Windows.Forms.Label
    Friend WithEvents lblNet34 As System.Windows.Forms.Label
    Friend WithEvents Button13 As System.Windows.Forms.Button
    Friend WithEvents Button14 As System.Windows.Forms.Button
    Friend WithEvents Button15 As System.Windows.Forms.Button
    Friend WithEvents Button16 As System.Windows.Forms.Button
    Friend WithEvents lblNet32 As System.Windows.Forms.Label
    Friend WithEvents lblNet35 As System.Windows.Forms.Label
    Friend WithEvents lblNet33 As System.Windows.Forms.Label
    Friend WithEvents lblNet36 As System.Windows.Forms.Label
    Friend WithEvents lblNet39 As System.Windows.Forms.Label
    Friend WithEvents lblNet37 As System.Windows.Forms.Label
    Friend WithEvents Button17 As System.Windows.Forms.Button
    Friend WithEvents lblNet40 As System.Windows.Forms.Label
    Friend WithEvents Button18 As System.Windows.Forms.Button
    Friend WithEvents lblNet38 As System.Windows.Forms.Label
    Friend WithEvents Button19 As System.Windows.Forms.Button
    Friend WithEvents lblNet21 As System.Windows.Forms.Label
    Friend WithEvents lblNet24 As System.Windows.Forms.Label
    Friend WithEvents Button20 As System.Windows.Forms.Button
    Friend WithEvents lblNet22 As System.Windows.Forms.Label
    Friend WithEvents lblNet25 As System.Windows.Forms.Label
    Friend WithEvents Button21 As System.Windows.Forms.Button
    Friend WithEvents Button22 As System.Windows.Forms.Button
    Friend WithEvents Button23 As System.Windows.Forms.Button
    Friend WithEvents Button24 As System.Windows.Forms.Button
    Friend WithEvents Button25 As System.Windows.Forms.Button
    Friend WithEvents lblNet23 As System.Windows.Forms.Label
    Friend WithEvents Button26 As System.Windows.Forms.Button
    Friend WithEvents Button27 As System.Windows.Forms.Button
    Friend WithEvents Button28 As System.Windows.Forms.Button
    Friend WithEvents Button29 As System.Windows.Forms.Button
    Friend WithEvents Button30 As System.Windows.Forms.Button
    Friend WithEvents btnview As System.Windows.Forms.Button
    Friend WithEvents Timerview As System.Windows.Forms.Timer
    Friend WithEvents Button39 As System.Windows.Forms.Button
    Friend WithEvents Button40 As System.Windows.Forms.Button
    Friend WithEvents Button41 As System.Windows.Forms.Button
    Friend WithEvents Button42 As System.Windows.Forms.Button
    Friend WithEvents Button38 As System.Windows.Forms.Button
    Friend WithEvents lblNet26 As System.Windows.Forms.Label
    Friend WithEvents Button37 As System.Windows.Forms.Button
    Friend WithEvents Button36 As System.Windows.Forms.Button
    Friend WithEvents Button35 As System.Windows.Forms.Button
    Friend WithEvents Button34 As System.Windows.Forms.Button
    Friend WithEvents lbltemp As System.Windows.Forms.Label
    Friend WithEvents Button33 As System.Windows.Forms.Button
    Friend WithEvents Button32 As System.Windows.Forms.Button
    Friend WithEvents Button50 As System.Windows.Forms.Button
    Friend WithEvents Button49 As System.Windows.Forms.Button
    Friend WithEvents Button48 As System.Windows.Forms.Button
    Friend WithEvents Button47 As System.Windows.Forms.Button
    Friend WithEvents Button46 As System.Windows.Forms.Button
    Friend WithEvents lblNet29 As System.Windows.Forms.Label
    Friend WithEvents Button45 As System.Windows.Forms.Button
    Friend WithEvents Button44 As System.Windows.Forms.Button
    Friend WithEvents Button43 As System.Windows.Forms.Button
    Friend WithEvents Button31 As System.Windows.Forms.Button
    Friend WithEvents Timerunlock As System.Windows.Forms.Timer
    Friend WithEvents Timertime As System.Windows.Forms.Timer
    Friend WithEvents MenuItem19 As System.Windows.Forms.MenuItem
    Friend WithEvents lbllow As System.Windows.Forms.Label
    Friend WithEvents lblhigh As System.Windows.Forms.Label
    Friend WithEvents lblpromoindex As System.Windows.Forms.Label
    Friend WithEvents MenuItem20 As System.Windows.Forms.MenuItem
    Friend WithEvents lblpromo As System.Windows.Forms.Label
    Friend WithEvents lblNet27 As System.Windows.Forms.Label
    Friend WithEvents lblsingle As System.Windows.Forms.Label
    Friend WithEvents mnuTransfer As System.Windows.Forms.MenuItem
    Friend WithEvents mnuExit As System.Windows.Forms.MenuItem
    Friend WithEvents mnuPauseAll As System.Windows.Forms.MenuItem
    Friend WithEvents mnuResumeAll As System.Windows.Forms.MenuItem
    Friend WithEvents mnuCreateCust As System.Windows.Forms.MenuItem
    Friend WithEvents lblminrental As System.Windows.Forms.Label
    Friend WithEvents mnuNetwork As System.Windows.Forms.MenuItem
    Friend WithEvents lblnc As System.Windows.Forms.Label
    Friend WithEvents mnuLogin As System.Windows.Forms.MenuItem
    Friend WithEvents mnuLogOut As System.Windows.Forms.MenuItem
    Friend WithEvents mnuSalesForm As System.Windows.Forms.MenuItem
    Friend WithEvents lblNet30 As System.Windows.Forms.Label
    Friend WithEvents mnuCustInfo As System.Windows.Forms.MenuItem
    Friend WithEvents mnuSalesRep As System.Windows.Forms.MenuItem
    Friend WithEvents mnuLoginRec As System.Windows.Forms.MenuItem
    Friend WithEvents mnuTransferRec As System.Windows.Forms.MenuItem
    Friend WithEvents mnuEmployees As System.Windows.Forms.MenuItem
    Friend WithEvents mnuItems As System.Windows.Forms.MenuItem
    Friend WithEvents mnuDatabase As System.Windows.Forms.MenuItem
    Friend WithEvents mnuRate As System.Windows.Forms.MenuItem
    Friend WithEvents mnuCompactDatabase As System.Windows.Forms.MenuItem
    Friend WithEvents Button101 As System.Windows.Forms.Button
    Friend WithEvents Button51 As System.Windows.Forms.Button
    Friend WithEvents Button52 As System.Windows.Forms.Button
    Friend WithEvents lblNet28 As System.Windows.Forms.Label
    Friend WithEvents Button53 As System.Windows.Forms.Button
    Friend WithEvents Button54 As System.Windows.Forms.Button
    Friend WithEvents Button55 As System.Windows.Forms.Button
    Friend WithEvents Button56 As System.Windows.Forms.Button
    Friend WithEvents Button57 As System.Windows.Forms.Button
    Friend WithEvents Button58 As System.Windows.Forms.Button
    Friend WithEvents Button59 As System.Windows.Forms.Button
    Friend WithEvents Button60 As System.Windows.Forms.Button
    Friend WithEvents Button61 As System.Windows.Forms.Button
    Friend WithEvents Button62 As System.Windows.Forms.Button
    Friend WithEvents Button63 As System.Windows.Forms.Button
    Friend WithEvents Button64 As System.Windows.Forms.Button
    Friend WithEvents lblNet11 As System.Windows.Forms.Label
    Friend WithEvents Button65 As System.Windows.Forms.Button
    Friend WithEvents Button66 As System.Windows.Forms.Button
    Friend WithEvents Button67 As System.Windows.Forms.Button
    Friend WithEvents Button68 As System.Windows.Forms.Button
    Friend WithEvents Button69 As System.Windows.Forms.Button
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents Button70 As System.Windows.Forms.Button
    Friend WithEvents Button71 As System.Windows.Forms.Button
    Friend WithEvents Button72 As System.Windows.Forms.Button
    Friend WithEvents Button73 As System.Windows.Forms.Button
    Friend WithEvents Button74 As System.Windows.Forms.Button
    Friend WithEvents Button75 As System.Windows.Forms.Button
    Friend WithEvents lblNet14 As System.Windows.Forms.Label
    Friend WithEvents Button76 As System.Windows.Forms.Button
    Friend WithEvents Button77 As System.Windows.Forms.Button
    Friend WithEvents Button78 As System.Windows.Forms.Button
    Friend WithEvents lblEntryNumberTemp As System.Windows.Forms.Label
    Friend WithEvents Button79 As System.Windows.Forms.Button
    Friend WithEvents Button80 As System.Windows.Forms.Button
    Friend WithEvents Button81 As System.Windows.Forms.Button
    Friend WithEvents Button82 As System.Windows.Forms.Button
    Friend WithEvents Button83 As System.Windows.Forms.Button
    Friend WithEvents Button84 As System.Windows.Forms.Button
    Friend WithEvents Button3 As System.Windows.Forms.Button
    Friend WithEvents Button85 As System.Windows.Forms.Button
    Friend WithEvents lblNet12 As System.Windows.Forms.Label
    Friend WithEvents Button86 As System.Windows.Forms.Button
    Friend WithEvents Button87 As System.Windows.Forms.Button
    Friend WithEvents Button88 As System.Windows.Forms.Button
    Friend WithEvents Button89 As System.Windows.Forms.Button
    Friend WithEvents Button90 As System.Windows.Forms.Button
    Friend WithEvents Button91 As System.Windows.Forms.Button
    Friend WithEvents Button92 As System.Windows.Forms.Button
    Friend WithEvents Button93 As System.Windows.Forms.Button
    Friend WithEvents Button94 As System.Windows.Forms.Button
    Friend WithEvents Button95 As System.Windows.Forms.Button
    Friend WithEvents Button96 As System.Windows.Forms.Button
    Friend WithEvents lblNet15 As System.Windows.Forms.Label
    Friend WithEvents Button97 As System.Windows.Forms.Button
    Friend WithEvents Button98 As System.Windows.Forms.Button
    Friend WithEvents Button99 As System.Windows.Forms.Button
    Friend WithEvents Button100 As System.Windows.Forms.Button
    Friend WithEvents mnuEdit As System.Windows.Forms.MenuItem
    Friend WithEvents mnuFile As System.Windows.Forms.MenuItem
    Friend WithEvents mnuView As System.Windows.Forms.MenuItem
    Friend WithEvents mnuTools As System.Windows.Forms.MenuItem
    ''' <summary>
    ''' ProgressBar.Value must stay between Minimum and Maximum, which default to 0 and 100. Setting
    ''' it outside that range throws ArgumentOutOfRangeException, so clamp a computed value before
    ''' assigning it.
    ''' </summary>
    Friend WithEvents ProgressBar1 As System.Windows.Forms.ProgressBar
    ''' <summary>
    ''' This Timer ticks on the UI thread like the others, so its handler can change ProgressBar1
    ''' without marshalling.
    ''' </summary>
    Friend WithEvents TimerProgressBar1 As System.Windows.Forms.Timer
    Friend WithEvents lblloading As System.Windows.Forms.Label
    Friend WithEvents lblGracePeriod As System.Windows.Forms.Label
    Friend WithEvents lblNet13 As System.Windows.Forms.Label
    Friend WithEvents lblpreviouspromoindex As System.Windows.Forms.Label
    Friend WithEvents mnuShutdown As System.Windows.Forms.MenuItem
    Friend WithEvents lblNet1 As System.Windows.Forms.Label
    Friend WithEvents lblNet4 As System.Windows.Forms.Label
    Friend WithEvents lblNet2 As System.Windows.Forms.Label
    Friend WithEvents lblNet5 As System.Windows.Forms.Label
    Friend WithEvents lblNet3 As System.Windows.Forms.Label
    Friend WithEvents lblNet8 As System.Windows.Forms.Label
    Friend WithEvents lblNet10 As System.Windows.Forms.Label
    Friend WithEvents lblNet7 As System.Windows.Forms.Label
    Friend WithEvents lblNet9 As System.Windows.Forms.Label
    Friend WithEvents lblNet6 As System.Windows.Forms.Label
    Friend WithEvents lblNet16 As System.Windows.Forms.Label
    Friend WithEvents lblNet18 As System.Windows.Forms.Label
    Friend WithEvents lblNet20 As System.Windows.Forms.Label
    Friend WithEvents lblNet17 As System.Windows.Forms.Label
    ''' <summary>
    ''' Not every label number appears in order, even at the end of this list, so do not count
    ''' positions in this list to find a label.
    ''' </summary>
    Friend WithEvents lblNet19 As System.Windows.Forms.Label

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

#End Region

    'Local Declarations

#Region " Local Declarations "
    ''' <summary>
    ''' Int32 fields start at 0 and are shared by every method of the form. Int32 holds up to
    ''' 2,147,483,647, and adding 1 to that value throws OverflowException under VB's default
    ''' checked arithmetic.
    ''' </summary>
    Dim tnummaxonrecord As Int32
    Dim salesmaxonrecord As Int32
    ''' <summary>
    ''' Long is 64-bit, so this counter runs to 9,223,372,036,854,775,807. Assigning it to one of
    ''' the Int32 fields above throws OverflowException once it passes 2,147,483,647.
    ''' </summary>
    Dim salesEntryNumber As Long
    ''' <summary>
    ''' Starts at 0 until a method sets it. Its value stays between calls because it is a field.
    ''' </summary>
    Dim intbrownoutflag As Int32
    ''' <summary>
    ''' An unassigned Date field holds Date.MinValue, which is midnight on the first day of year 1.
    ''' Any comparison made before assignment therefore treats it as earlier than every real date.
    ''' </summary>
    Dim dateofbrownout As Date
    Dim dateafterbrownout As Date
    ''' <summary>
    ''' ANSI entry point. lpszDeviceName is declared as Int32 so that 0 can be passed as the null
    ''' pointer, which selects the display device the calling thread runs on. An iModeNum of -1
    ''' reads the current mode, while 0, 1, 2 and so on list the supported modes until the call
    ''' returns False. The DEVMODE passed in must have its size field set before the call.
    ''' </summary>
    Private Declare Function EnumDisplaySettings Lib "user32" Alias "EnumDisplaySettingsA" _
          (ByVal lpszDeviceName As Int32, ByVal iModeNum As Int32, _
           ByRef lpDevMode As DEVMODE) As Boolean

    ''' <summary>
    ''' Only the DEVMODE fields whose bits are set in dmFields are applied. A dwFlags of 0 changes
    ''' the mode for the current session without storing it in the registry. A return of 0 means
    ''' success, 1 means a restart is needed, and negative values mean the change was refused.
    ''' </summary>
    Private Declare Function ChangeDisplaySettings Lib "user32" Alias "ChangeDisplaySettingsA" _
          (ByRef lpDevMode As DEVMODE, ByVal dwFlags As Int32) As Int32

    ''' <summary>
    ''' These are the character counts of the fixed device-name and form-name buffers inside
    ''' DEVMODE. With the ANSI calls each character is one byte. A wrong size shifts every later
    ''' field, so Windows reads the wrong values.
    ''' </summary>
    Private Const CCDEVICENAME As Int16 = 32
    Private Const CCFORMNAME As Int16 = 32
    ''' <summary>
    ''' These are dmFields flags, combined with Or. For example, DM_PELSWIDTH Or DM_PELSHEIGHT =
    ''' &amp;H180000 changes the resolution and leaves the colour depth as it is.
    ''' </summary>
    Private Const DM_BITSPERPEL As Int32 = &H40000
    ''' <summary>
    ''' Each flag is a single bit. DM_BITSPERPEL is bit 18, DM_PELSWIDTH is bit 19 and DM_PELSHEIGHT
    ''' is bit 20. Or-ing all three gives &amp;H1C0000, which asks Windows to apply depth, width and
    ''' height together.
    ''' </summary>
    Private Const DM_PELSWIDTH As Int32 = &H80000
    Private Const DM_PELSHEIGHT As Int32 = &H100000

    ''' <summary>
    ''' DEVMODEA up to dmDisplayFrequency. The printer/display union is kept as its eight shorts.
    ''' </summary>
    <Runtime.InteropServices.StructLayout(Runtime.InteropServices.LayoutKind.Sequential, CharSet:=Runtime.InteropServices.CharSet.Ansi)> _
    Public Structure DEVMODE
        ''' <summary>
        ''' ByValTStr with SizeConst 32 marshals a fixed 32-byte ANSI buffer, so the string keeps at
        ''' most 31 characters plus the terminating null. Longer text is cut off, not overflowed.
        ''' </summary>
        <Runtime.InteropServices.MarshalAs(Runtime.InteropServices.UnmanagedType.ByValTStr, SizeConst:=CCDEVICENAME)> _
        Public dmDeviceName As String
        Public dmSpecVersion As Int16
        Public dmDriverVersion As Int16
        ''' <summary>
        ''' Set this to Marshal.SizeOf(GetType(DEVMODE)) before calling EnumDisplaySettings. With
        ''' the layout traced below, that size is 124. The name takes 0–31 and four shorts take
        ''' 32–39. dmFields is at 40, and eleven shorts take 44–65. dmCollate is at 68 and the form
        ''' name takes 70–101. dmLogPixels is at 102, and five Int32 fields take 104–123.
        ''' </summary>
        Public dmSize As Int16
        Public dmDriverExtra As Int16
        ''' <summary>
        ''' EnumDisplaySettings fills this with the bits of the fields it returned.
        ''' ChangeDisplaySettings applies only the fields whose bits are set, so other fields may
        ''' hold any value when their bit is clear.
        ''' </summary>
        Public dmFields As Int32
        ''' <summary>
        ''' These eight shorts, dmOrientation through dmPrintQuality, cover the 16 bytes of the
        ''' printer/display union. For a display, Windows reads the same bytes as the monitor
        ''' position and orientation. Their count and order must stay fixed so dmColor lands at
        ''' offset 60.
        ''' </summary>
        Public dmOrientation As Int16
        Public dmPaperSize As Int16
        Public dmPaperLength As Int16
        Public dmPaperWidth As Int16
        Public dmScale As Int16
        Public dmCopies As Int16
        Public dmDefaultSource As Int16
        Public dmPrintQuality As Int16
        Public dmColor As Int16
        Public dmDuplex As Int16
        Public dmYResolution As Int16
        Public dmTTOption As Int16
        Public dmCollate As Int16
        <Runtime.InteropServices.MarshalAs(Runtime.InteropServices.UnmanagedType.ByValTStr, SizeConst:=CCFORMNAME)> _
        Public dmFormName As String
        Public dmLogPixels As Int16
        ''' <summary>
        ''' Bits per pixel, for example 32. ChangeDisplaySettings applies it only when DM_BITSPERPEL
        ''' is set in dmFields.
        ''' </summary>
        Public dmBitsPerPel As Int32
        ''' <summary>
        ''' dmPelsWidth and dmPelsHeight are in pixels. For a 1280 by 1024 mode, set 1280 and 1024
        ''' and set dmFields to DM_PELSWIDTH Or DM_PELSHEIGHT.
        ''' </summary>
        Public dmPelsWidth As Int32
        Public dmPelsHeight As Int32
        ''' <summary>
        ''' dmDisplayFlags and dmDisplayFrequency come after the width and height, in the same order
        ''' as the Win32 structure. The frequency is in hertz and is applied only when its dmFields
        ''' bit is set, which none of the constants here cover.
        ''' </summary>
        Public dmDisplayFlags As Int32
        Public dmDisplayFrequency As Int32
    End Structure

    ''' <summary>
    ''' Sets the clock from local time. A return of 0 means the change was refused, for example
    ''' without the right to change the system time.
    ''' </summary>
    Private Declare Function SetLocalTime Lib "kernel32" (ByRef lpSystemTime As SYSTEMTIME) As Int32

    ''' <summary>
    ''' Without a StructLayout attribute, a VB Structure still marshals sequentially. These eight
    ''' 2-byte fields therefore map onto the Win32 SYSTEMTIME of eight WORDs, 16 bytes in total.
    ''' </summary>
    Public Structure SYSTEMTIME
        ''' <summary>
        ''' Int16 is signed but the Win32 fields are unsigned. The valid ranges still fit: years
        ''' 1601–30827, months 1–12, days 1–31, hours 0–23, minutes and seconds 0–59, milliseconds
        ''' 0–999.
        ''' </summary>
        Public wYear As Int16
        Public wMonth As Int16
        ''' <summary>
        ''' SetLocalTime ignores wDayOfWeek, so it need not agree with the date.
        ''' </summary>
        Public wDayOfWeek As Int16
        Public wDay As Int16
        ''' <summary>
        ''' Hours use the 24-hour clock. For example, 2:05:30 PM gives wHour 14, wMinute 5 and
        ''' wSecond 30.
        ''' </summary>
        Public wHour As Int16
        Public wMinute As Int16
        Public wSecond As Int16
        Public wMilliseconds As Int16
    End Structure


    ''' <summary>
    ''' The form fields below start as Nothing. A modeless form shown with Show and then closed is
    ''' disposed, and calling Show on it again throws ObjectDisposedException. Check IsDisposed or
    ''' create a new instance before reusing one of these fields.
    ''' </summary>
    Dim frmShutdown As FormShutDown
    ''' <summary>
    ''' Because this is a field and not a local, its value persists between calls and is shared by
    ''' every method that uses it. If one method that loops on it calls another that also uses it,
    ''' the outer loop position is changed.
    ''' </summary>
    Private i As Integer
    ''' <summary>
    ''' Because this reference is a field, every method of MainForm sees the same FormSummary
    ''' instance, or Nothing.
    ''' </summary>
    Dim frmView As FormSummary
    ''' <summary>
    ''' frmN and frmCi are Private, unlike the Dim fields around them. In a class, Dim at field
    ''' level is also Private, so their access is the same.
    ''' </summary>
    Private frmN As FormCustNew
    Private frmCi As FormCustInfo
    ''' <summary>
    ''' Each of these fields holds at most one instance of its form at a time. Assigning a new
    ''' instance drops the reference to the old one, but it does not close the old form.
    ''' </summary>
    Dim frmAdminpassword As FormPass
    Dim frmRelogin As FormLogin2
    Dim frmSales As FormSales
    Dim frmItemDetail As FormRepItem
    Dim frmLoginRecord As FormEmpLog
    Dim frmTransferRecord As FormTrans
    Private cc As Integer 'Store IP address count
    ''' <summary>
    ''' As a Control, this can hold a control of any type. Members specific to Label or Button need
    ''' a cast such as DirectCast or CType first.
    ''' </summary>
    Private ctrl As Control

    'End Local Declarations
#End Region

    'Declaration variables
    Dim frmb As Formb
    ''' <summary>
    ''' Starts as Nothing until a method creates the login form.
    ''' </summary>
    Dim frmLogin As FormLogin
    ''' <summary>
    ''' Starts at 0 and keeps its value between calls, like the other Int32 fields of the form.
    ''' </summary>
    Dim logoutflag As Int32
    ''' <summary>
    ''' Like the Date fields above, this starts at DateTime.MinValue. Any elapsed-time test against
    ''' it before assignment gives a span of about two thousand years.
    ''' </summary>
    Dim dtprevious As System.DateTime 'Used to check the date today is after one week 
    ''' <summary>
    ''' Used with ShowWindow, this restores a minimised or maximised window to its normal size and
    ''' activates it.
    ''' </summary>
    Private Const SW_SHOWNORMAL As Int32 = 1
    ''' <summary>
    ''' WM_CLOSE asks the window to close the same way its close button does. The receiving program
    ''' can prompt or refuse, so this does not end the process.
    ''' </summary>
    Private Const WM_CLOSE As Int32 = &H10
    ''' <summary>
    ''' String fields start as Nothing, not as an empty string. Calling an instance method such as
    ''' Length or Trim on this field before assignment throws NullReferenceException.
    ''' </summary>
    Private tnuma As String ' Used for auto log out
    ''' <summary>
    ''' This is a separate Control field from ctrl. It can hold a reference to a control while ctrl
    ''' is used for another, so the two do not overwrite each other.
    ''' </summary>
    Private ctrllblnet As Control
    ''' <summary>
    ''' Starts as Nothing. The VB &amp; operator treats Nothing as an empty string, so appending to
    ''' it does not throw.
    ''' </summary>
    Private receivedData As String

#Region " Declarations "

    ''' <summary>
    ''' Returns 0 when no top-level window matches. Passing Nothing for either argument makes that
    ''' argument match any value.
    ''' </summary>
    Private Declare Function FindWindow Lib "user32" Alias "FindWindowA" (ByVal lpClassName As String, _
ByVal lpWindowName As String) As Int32

    ''' <summary>
    ''' PostMessage queues the message and returns without waiting, so the target window can still
    ''' exist right after the call. A nonzero return only means the message was queued. A handle of
    ''' 0 posts to this program's own thread queue instead of a window, so check that the FindWindow
    ''' result is nonzero first.
    ''' </summary>
    Private Declare Function PostMessage Lib "user32" Alias "PostMessageA" (ByVal hwnd As Int32, _
ByVal wMsg As Int32, ByVal wParam As Int32, ByVal lParam As Int32) As Int32

    ''' <summary>
    ''' The return value is nonzero if the window was visible before the call and 0 if it was
    ''' hidden, so it does not show success or failure. Pass it a nonzero handle from FindWindow
    ''' together with SW_SHOWNORMAL to restore and activate that window.
    ''' </summary>
    Private Declare Function ShowWindow Lib "user32" (ByVal hwnd As Int32, _
ByVal nCmdShow As Int32) As Int32
#End Region


End Class
