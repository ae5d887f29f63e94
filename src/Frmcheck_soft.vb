' Reports which Office applications are registered by looking for their application ProgID keys
' under HKEY_CLASSES_ROOT, ticking one check box per application. The same five checks run when
' the form loads and again on Button1, so the boxes can be refreshed while the form stays open.
' Button2 checks only Word and answers in a message box. Each key found is closed right after the
' check, and none of its values are read.
Imports Microsoft.Win32
Public Class Frmcheck_soft

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Dim regoutlook As Microsoft.Win32.RegistryKey
        ' OpenSubKey returns Nothing when the key is absent, so a missing ProgID clears the box
        ' instead of throwing. Registry key names are case-insensitive, so the mixed casing of
        ' these names does not matter.
        regoutlook = Microsoft.Win32.Registry.ClassesRoot.OpenSubKey("Outlook.application")
        If regoutlook Is Nothing Then
            Chkoutlook.Checked = False
        Else
            Chkoutlook.Checked = True
            ' The key serves only as a presence test, so it is closed at once to release the
            ' registry handle.
            regoutlook.Close()
        End If
        Dim regword As Microsoft.Win32.RegistryKey
        regword = Microsoft.Win32.Registry.ClassesRoot.OpenSubKey("word.application")
        If regword Is Nothing Then
            Chk_word.Checked = False
        Else
            Chk_word.Checked = True
            regword.Close()
        End If
        Dim regexcel As Microsoft.Win32.RegistryKey
        regexcel = Microsoft.Win32.Registry.ClassesRoot.OpenSubKey("excel.application")
        If regexcel Is Nothing Then
            Chkexcel.Checked = False
        Else
            Chkexcel.Checked = True
            regexcel.Close()
        End If
        Dim regpowerpoint As Microsoft.Win32.RegistryKey
        regpowerpoint = Microsoft.Win32.Registry.ClassesRoot.OpenSubKey("PowerPoint.application")
        If regpowerpoint Is Nothing Then
            Chkpower.Checked = False
        Else
            Chkpower.Checked = True
            regpowerpoint.Close()
        End If
        Dim regaccess As Microsoft.Win32.RegistryKey
        regaccess = Microsoft.Win32.Registry.ClassesRoot.OpenSubKey("access.application")
        If regaccess Is Nothing Then
            Chkaccess.Checked = False
        Else
            Chkaccess.Checked = True
            regaccess.Close()
        End If

    End Sub

    Private Sub Frmcheck_soft_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ' Disposing on FormClosed frees the form and its controls, so this instance cannot be
        ' shown again.
        Me.Dispose()
        Me.Close()
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Dim regword As Microsoft.Win32.RegistryKey
        ' Same presence test as the Word check above, but the result is reported by message box
        ' and no check box is updated.
        regword = Microsoft.Win32.Registry.ClassesRoot.OpenSubKey("word.application")
        If regword Is Nothing Then
            MsgBox("Word application is not found")
        Else
            MsgBox("Word application is found")
            regword.Close()
        End If
    End Sub

    Private Sub Frmcheck_soft_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Runs the five checks before the form is first shown, so the boxes are correct without
        ' pressing Button1. This block has to be kept in step with Button1_Click, which repeats
        ' it.
        Dim regoutlook As Microsoft.Win32.RegistryKey
        regoutlook = Microsoft.Win32.Registry.ClassesRoot.OpenSubKey("Outlook.application")
        If regoutlook Is Nothing Then
            Chkoutlook.Checked = False
        Else
            Chkoutlook.Checked = True
            regoutlook.Close()
        End If
        Dim regword As Microsoft.Win32.RegistryKey
        regword = Microsoft.Win32.Registry.ClassesRoot.OpenSubKey("word.application")
        If regword Is Nothing Then
            Chk_word.Checked = False
        Else
            Chk_word.Checked = True
            regword.Close()
        End If
        Dim regexcel As Microsoft.Win32.RegistryKey
        regexcel = Microsoft.Win32.Registry.ClassesRoot.OpenSubKey("excel.application")
        If regexcel Is Nothing Then
            Chkexcel.Checked = False
        Else
            Chkexcel.Checked = True
            regexcel.Close()
        End If
        Dim regpowerpoint As Microsoft.Win32.RegistryKey
        regpowerpoint = Microsoft.Win32.Registry.ClassesRoot.OpenSubKey("PowerPoint.application")
        If regpowerpoint Is Nothing Then
            Chkpower.Checked = False
        Else
            Chkpower.Checked = True
            regpowerpoint.Close()
        End If
        Dim regaccess As Microsoft.Win32.RegistryKey
        regaccess = Microsoft.Win32.Registry.ClassesRoot.OpenSubKey("access.application")
        If regaccess Is Nothing Then
            Chkaccess.Checked = False
        Else
            Chkaccess.Checked = True
            regaccess.Close()
        End If

    End Sub
End Class
