' A Windows Forms dialog that hides drives from Explorer, or blocks opening them, by writing the
' Explorer policy values NoDrives and NoViewOnDrive under both HKEY_CURRENT_USER and
' HKEY_LOCAL_MACHINE. One set of checkboxes builds the NoDrives mask and a second set builds the
' NoViewOnDrive mask, and CheckBox1 overrides both and clears every restriction. Load and the
' CheckBox1 handler lock the system drive's boxes in the checked state so that drive is never
' restricted. The close flag is set only after a successful save, and the Closing handler cancels
' every other close, so the form can be dismissed only through btnSave.
Imports Microsoft.Win32
Public Class FormDesktopLock
    ''' <summary>
    ''' Zero until a save path finishes writing both hives and sets it to 1; the Closing handler
    ''' reads it to decide whether closing is allowed.
    ''' </summary>
    Private allowcloseflag As Integer

    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click
        Try
            Dim registryval As Object
            Dim nodrives As Integer
            Dim machinekey2 As RegistryKey
            Dim regkey2 As RegistryKey
            Dim noview As Integer
            Dim hklm As RegistryKey
            Dim hkcu As RegistryKey
            hklm = Registry.LocalMachine
            hkcu = Registry.CurrentUser
            nodrives = 0
            noview = 0

            ' When CheckBox1 is checked, all the per-drive boxes are ignored and zero is written
            ' to both values in both hives, so no drive is hidden or blocked.
            If Me.CheckBox1.Checked = True Then
                'show all
                Dim machinekey As RegistryKey
                Dim regkey As RegistryKey
                ' CreateSubKey opens the key if it exists or creates it, and returns it writable.
                ' The HKLM writes below normally need administrator rights; if one throws, the
                ' Catch reports it, the HKCU values already written stay in place, and the form
                ' remains open because the flag is not set.
                regkey = hkcu.CreateSubKey("Software\Microsoft\Windows\CurrentVersion\Policies\Explorer")
                regkey.SetValue("NoDrives", 0)
                regkey.SetValue("NoViewOnDrive", 0)
                regkey.Close()
                machinekey = hklm.CreateSubKey("Software\Microsoft\Windows\CurrentVersion\Policies\Explorer")
                machinekey.SetValue("NoDrives", 0)
                machinekey.SetValue("NoViewOnDrive", 0)
                machinekey.Close()
                MsgBox("The new settings will be in effect after a reboot.", MsgBoxStyle.Information, "ZenraVex")
                ' Set before Me.Close so the Closing handler lets the close proceed.
                Me.allowcloseflag = 1
                Me.Close()
                Return
            End If

            ' 67108863 is 2^26 - 1, the low 26 bits set with one bit per letter A to Z (bit 0 is
            ' A), so before any box is read every drive is restricted. Only A to O have boxes, so
            ' the bits for P to Z always stay set.
            nodrives = 67108863

            ' Each checked box subtracts its letter's bit, which clears it and leaves that drive
            ' unrestricted. The subtraction equals clearing the bit because every bit starts set
            ' and is subtracted at most once. For example, if only C (4) is checked, the result is
            ' 67108863 - 4 = 67108859. Tag records the box state as 1 or 0.
            If Me.cbxa.Checked = True Then
                nodrives = nodrives - 1
                Me.cbxa.Tag = 1
            ElseIf Me.cbxa.Checked = False Then
                Me.cbxa.Tag = 0
            End If
            If Me.cbxb.Checked = True Then
                nodrives = nodrives - 2
                Me.cbxb.Tag = 1
            ElseIf Me.cbxb.Checked = False Then
                Me.cbxb.Tag = 0
            End If
            If Me.cbxc.Checked = True Then
                nodrives = nodrives - 4
                Me.cbxc.Tag = 1
            ElseIf Me.cbxc.Checked = False Then
                Me.cbxc.Tag = 0
            End If
            If Me.cbxd.Checked = True Then
                nodrives = nodrives - 8
                Me.cbxd.Tag = 1
            ElseIf Me.cbxd.Checked = False Then
                Me.cbxd.Tag = 0
            End If
            If Me.cbxe.Checked = True Then
                nodrives = nodrives - 16
                Me.cbxe.Tag = 1
            ElseIf Me.cbxe.Checked = False Then
                Me.cbxe.Tag = 0
            End If
            If Me.cbxf.Checked = True Then
                nodrives = nodrives - 32
                Me.cbxf.Tag = 1
            ElseIf Me.cbxf.Checked = False Then
                Me.cbxf.Tag = 0
            End If
            If Me.cbxg.Checked = True Then
                nodrives = nodrives - 64
                Me.cbxg.Tag = 1
            ElseIf Me.cbxg.Checked = False Then
                Me.cbxg.Tag = 0
            End If
            If Me.cbxh.Checked = True Then
                nodrives = nodrives - 128
                Me.cbxh.Tag = 1
            ElseIf Me.cbxh.Checked = False Then
                Me.cbxh.Tag = 0
            End If
            If Me.cbxi.Checked = True Then
                nodrives = nodrives - 256
                Me.cbxi.Tag = 1
            ElseIf Me.cbxi.Checked = False Then
                Me.cbxi.Tag = 0
            End If
            If Me.cbxj.Checked = True Then
                nodrives = nodrives - 512
                Me.cbxj.Tag = 1
            ElseIf Me.cbxj.Checked = False Then
                Me.cbxj.Tag = 0
            End If
            If Me.cbxk.Checked = True Then
                nodrives = nodrives - 1024
                Me.cbxk.Tag = 1
            ElseIf Me.cbxk.Checked = False Then
                Me.cbxk.Tag = 0
            End If
            If Me.cbxl.Checked = True Then
                nodrives = nodrives - 2048
                Me.cbxl.Tag = 1
            ElseIf Me.cbxl.Checked = False Then
                Me.cbxl.Tag = 0
            End If
            If Me.cbxm.Checked = True Then
                nodrives = nodrives - 4096
                Me.cbxm.Tag = 1
            ElseIf Me.cbxm.Checked = False Then
                Me.cbxm.Tag = 0
            End If
            If Me.cbxn.Checked = True Then
                nodrives = nodrives - 8192
                Me.cbxn.Tag = 1
            ElseIf Me.cbxn.Checked = False Then
                Me.cbxn.Tag = 0
            End If
            If Me.cbxo.Checked = True Then
                nodrives = nodrives - 16384
                Me.cbxo.Tag = 1
            ElseIf Me.cbxo.Checked = False Then
                Me.cbxo.Tag = 0
            End If

            'no view
            noview = 67108863

            If Me.CheckBoxa.Checked = True Then
                noview = noview - 1
                Me.CheckBoxa.Tag = 1
            ElseIf Me.CheckBoxa.Checked = False Then
                Me.CheckBoxa.Tag = 0
            End If
            If Me.CheckBoxb.Checked = True Then
                noview = noview - 2
                Me.CheckBoxb.Tag = 1
            ElseIf Me.CheckBoxb.Checked = False Then
                Me.CheckBoxb.Tag = 0
            End If
            If Me.CheckBoxc.Checked = True Then
                noview = noview - 4
                Me.CheckBoxc.Tag = 1
            ElseIf Me.CheckBoxc.Checked = False Then
                Me.CheckBoxc.Tag = 0
            End If
            If Me.CheckBoxd.Checked = True Then
                noview = noview - 8
                Me.CheckBoxd.Tag = 1
            ElseIf Me.CheckBoxd.Checked = False Then
                Me.CheckBoxd.Tag = 0
            End If
            If Me.CheckBoxe.Checked = True Then
                noview = noview - 16
                Me.CheckBoxe.Tag = 1
            ElseIf Me.CheckBoxe.Checked = False Then
                Me.CheckBoxe.Tag = 0
            End If
            If Me.CheckBoxf.Checked = True Then
                noview = noview - 32
                Me.CheckBoxf.Tag = 1
            ElseIf Me.CheckBoxf.Checked = False Then
                Me.CheckBoxf.Tag = 0
            End If
            If Me.CheckBoxg.Checked = True Then
                noview = noview - 64
                Me.CheckBoxg.Tag = 1
            ElseIf Me.CheckBoxg.Checked = False Then
                Me.CheckBoxg.Tag = 0
            End If
            If Me.CheckBoxh.Checked = True Then
                noview = noview - 128
                Me.CheckBoxh.Tag = 1
            ElseIf Me.CheckBoxh.Checked = False Then
                Me.CheckBoxh.Tag = 0
            End If
            If Me.CheckBoxi.Checked = True Then
                noview = noview - 256
                Me.CheckBoxi.Tag = 1
            ElseIf Me.CheckBoxi.Checked = False Then
                Me.CheckBoxi.Tag = 0
            End If
            If Me.CheckBoxj.Checked = True Then
                noview = noview - 512
                Me.CheckBoxj.Tag = 1
            ElseIf Me.CheckBoxj.Checked = False Then
                Me.CheckBoxj.Tag = 0
            End If
            If Me.CheckBoxk.Checked = True Then
                noview = noview - 1024
                Me.CheckBoxk.Tag = 1
            ElseIf Me.CheckBoxk.Checked = False Then
                Me.CheckBoxk.Tag = 0
            End If
            If Me.CheckBoxl.Checked = True Then
                noview = noview - 2048
                Me.CheckBoxl.Tag = 1
            ElseIf Me.CheckBoxl.Checked = False Then
                Me.CheckBoxl.Tag = 0
            End If
            If Me.CheckBoxm.Checked = True Then
                noview = noview - 4096
                Me.CheckBoxm.Tag = 1
            ElseIf Me.CheckBoxm.Checked = False Then
                Me.CheckBoxm.Tag = 0
            End If
            If Me.CheckBoxn.Checked = True Then
                noview = noview - 8192
                Me.CheckBoxn.Tag = 1
            ElseIf Me.CheckBoxn.Checked = False Then
                Me.CheckBoxn.Tag = 0
            End If
            If Me.CheckBoxo.Checked = True Then
                noview = noview - 16384
                Me.CheckBoxo.Tag = 1
            ElseIf Me.CheckBoxo.Checked = False Then
                Me.CheckBoxo.Tag = 0
            End If

            ' Both values are Integer and go through SetValue with no kind given, so each is
            ' stored as a REG_DWORD. The same pair is then written to HKCU and to HKLM.
            registryval = nodrives
            regkey2 = hkcu.CreateSubKey("Software\Microsoft\Windows\CurrentVersion\Policies\Explorer")
            regkey2.SetValue("NoDrives", registryval)
            regkey2.SetValue("NoViewOnDrive", noview)
            regkey2.Close()
            machinekey2 = hklm.CreateSubKey("Software\Microsoft\Windows\CurrentVersion\Policies\Explorer")
            machinekey2.SetValue("NoDrives", registryval)
            machinekey2.SetValue("NoViewOnDrive", noview)
            machinekey2.Close()
            MsgBox("The new settings will be in effect after a reboot.", MsgBoxStyle.Information, "ZenraVex")
            Me.allowcloseflag = 1
            Me.Close()
        Catch ex As Exception
            MsgBox(ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Switching CheckBox1 on disables both drive groups because its save path ignores them.
    ''' Switching it off re-enables them, and the system drive lock is then applied again at the
    ''' end, because the re-enable step would otherwise unlock that drive's boxes.
    ''' </summary>
    Private Sub CheckBox1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox1.CheckedChanged
        If Me.CheckBox1.Checked = True Then
            Me.GroupBox1.Enabled = False
            Me.CheckBoxa.Enabled = False
            Me.CheckBoxb.Enabled = False
            Me.CheckBoxc.Enabled = False
            Me.CheckBoxd.Enabled = False
            Me.CheckBoxe.Enabled = False
            Me.CheckBoxf.Enabled = False
            Me.CheckBoxg.Enabled = False
            Me.CheckBoxh.Enabled = False
            Me.CheckBoxi.Enabled = False
            Me.CheckBoxj.Enabled = False
            Me.CheckBoxk.Enabled = False
            Me.CheckBoxl.Enabled = False
            Me.CheckBoxm.Enabled = False
            Me.CheckBoxn.Enabled = False
            Me.CheckBoxo.Enabled = False
            Me.gbxDrives.Enabled = False
        Else
            ' The NoViewOnDrive boxes are re-enabled only when the OS major version is 5 or
            ' higher. Below that they keep whatever enabled state they had.
            If System.Environment.OSVersion.Version.Major >= 5 Then
                Me.GroupBox1.Enabled = True
                Me.CheckBoxa.Enabled = True
                Me.CheckBoxb.Enabled = True
                Me.CheckBoxc.Enabled = True
                Me.CheckBoxd.Enabled = True
                Me.CheckBoxe.Enabled = True
                Me.CheckBoxf.Enabled = True
                Me.CheckBoxg.Enabled = True
                Me.CheckBoxh.Enabled = True
                Me.CheckBoxi.Enabled = True
                Me.CheckBoxj.Enabled = True
                Me.CheckBoxk.Enabled = True
                Me.CheckBoxl.Enabled = True
                Me.CheckBoxm.Enabled = True
                Me.CheckBoxn.Enabled = True
                Me.CheckBoxo.Enabled = True
            End If
            Me.gbxDrives.Enabled = True
            Me.btnSave.Enabled = True
            Me.cbxa.Enabled = True
            Me.cbxb.Enabled = True
            Me.cbxc.Enabled = True
            Me.cbxd.Enabled = True
            Me.cbxe.Enabled = True
            Me.cbxf.Enabled = True
            Me.cbxg.Enabled = True
            Me.cbxh.Enabled = True
            Me.cbxi.Enabled = True
            Me.cbxj.Enabled = True
            Me.cbxk.Enabled = True
            Me.cbxl.Enabled = True
            Me.cbxm.Enabled = True
            Me.cbxn.Enabled = True
            Me.cbxo.Enabled = True
        End If
        ' Environment.SystemDirectory is a path such as "C:\Windows\system32", so its first
        ' character, lowercased, gives "c". Only c, d and e are handled. For those letters, the
        ' drive's box in each group is disabled and forced checked, so its bit is always cleared
        ' and the system drive is never hidden or blocked. Any other system drive letter gets no
        ' such lock.
        Dim systemdrive As String
        systemdrive = Environment.SystemDirectory
        systemdrive = Strings.Left(systemdrive, 1).ToLower
        Select Case systemdrive
            Case "c"
                Me.cbxc.Enabled = False
                Me.CheckBoxc.Enabled = False
                Me.cbxc.Checked = True
                Me.CheckBoxc.Checked = True
            Case "d"
                Me.cbxd.Enabled = False
                Me.CheckBoxd.Enabled = False
                Me.cbxd.Checked = True
                Me.CheckBoxd.Checked = True
            Case "e"
                Me.cbxe.Enabled = False
                Me.CheckBoxe.Enabled = False
                Me.cbxe.Checked = True
                Me.CheckBoxe.Checked = True
        End Select
    End Sub

    ''' <summary>
    ''' Applies the same system drive lock as the end of CheckBox1_CheckedChanged, so the boxes are
    ''' locked from the first display rather than only after CheckBox1 is toggled.
    ''' </summary>
    Private Sub FormDesktopLock_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim systemdrive As String
        systemdrive = Environment.SystemDirectory
        systemdrive = Strings.Left(systemdrive, 1).ToLower
        Select Case systemdrive
            Case "c"
                Me.cbxc.Enabled = False
                Me.CheckBoxc.Enabled = False
                Me.cbxc.Checked = True
                Me.CheckBoxc.Checked = True
            Case "d"
                Me.cbxd.Enabled = False
                Me.CheckBoxd.Enabled = False
                Me.cbxd.Checked = True
                Me.CheckBoxd.Checked = True
            Case "e"
                Me.cbxe.Enabled = False
                Me.CheckBoxe.Enabled = False
                Me.cbxe.Checked = True
                Me.CheckBoxe.Checked = True
        End Select
    End Sub

    ''' <summary>
    ''' Cancels every close, including the title bar button, until a save path sets allowcloseflag
    ''' to 1.
    ''' </summary>
    Private Sub FormDesktopLock_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles MyBase.Closing
        If Me.allowcloseflag = 0 Then
            MsgBox("Please press 'Apply' button to close this form.", MsgBoxStyle.OkOnly, "ZenraVex")
            e.Cancel = True
        End If
    End Sub
End Class
