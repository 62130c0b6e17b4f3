Public Class Form1
    ''' <summary>
    ''' StartValue holds the Start value to save (3 or 4), WriteProtectValue the WriteProtect value (1 or 0).
    ''' </summary>
    Dim StartValue, WriteProtectValue As Integer 'StartValue - переменная для  GroupBox1 WriteProtectValue - переменная для GroupBox2
    Dim Regkey, RegKey2 As Microsoft.Win32.RegistryKey ' Regkey - ключ реестра , RegKey2 - ключ реестра
    Dim SavedStart, SavedWriteProtect As Integer 'SavedStart - значение из ключа реестра , SavedWriteProtect - значение из ключа реестра
    Dim Regpath As String = "System\CurrentControlSet\Services\USBSTOR"
    Dim ControlRegPath As String = "System\CurrentControlSet\Control"
    Dim ReadAndWriteRegPath As String = "System\CurrentControlSet\Control\StorageDevicePolicies"


    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Me.Close()

    End Sub
    Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load

        Regkey = Microsoft.Win32.Registry.LocalMachine.OpenSubKey(Regpath, True) 'регистрируем путь реестра , параметры , подразделы 
        SavedStart = Regkey.GetValue("Start") 'значение ключа реестра , GetValue позволяет вернуть значения
        Regkey.Close()
        ' Start 3 means enabled and 4 disabled; any other value leaves both buttons unchecked.
        If SavedStart = 3 Then
            RadioButtonenable.Checked = True

        ElseIf SavedStart = 4 Then
            RadioButtondisable.Checked = True
        End If
        ' для второго радио групбокса

        RegKey2 = Microsoft.Win32.Registry.LocalMachine.OpenSubKey(ReadAndWriteRegPath, True)
        ' When StorageDevicePolicies is missing, RegKey2 is Nothing and the NullReferenceException
        ' is swallowed, leaving both read/write buttons unchecked. A missing WriteProtect value
        ' converts to 0 and selects read-write.
        Try
            SavedWriteProtect = RegKey2.GetValue("WriteProtect")

            If SavedWriteProtect = 1 Then
                RadioButtonreadonly.Checked = True
            ElseIf SavedWriteProtect = 0 Then
                RadioButtonreadwrite.Checked = True

            End If
            RegKey2.Close()

        Catch ex As System.NullReferenceException
        End Try

    End Sub
    'Переменные задаются в обработчиках

    Private Sub RadioButtonenable_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButtonenable.CheckedChanged
        GroupBox2.Enabled = True
        StartValue = 3 'значение переменной для сохраннения 
    End Sub

    Private Sub RadioButtondisable_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButtondisable.CheckedChanged
        GroupBox2.Enabled = False
        StartValue = 4  'значение переменной для сохраннения 
    End Sub

    Private Sub RadioButtonreadonly_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButtonreadonly.CheckedChanged

        WriteProtectValue = 1  'значение переменной для сохраннения 

    End Sub

    Private Sub RadioButtonreadwrite_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButtonreadwrite.CheckedChanged

        WriteProtectValue = 0  'значение переменной для сохраннения 

    End Sub

    Private Sub ButtonOk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonOk.Click
        Regkey = Microsoft.Win32.Registry.LocalMachine.OpenSubKey(Regpath, True)
        If StartValue <> 0 Then Regkey.SetValue("Start", StartValue) '' устанавливаем значение параметра в реестре
        Regkey.Close()
        ' GroupBox2 is enabled only while USB is enabled, so WriteProtect is written only in that
        ' state.
        If GroupBox2.Enabled = True Then

            RegKey2 = Microsoft.Win32.Registry.LocalMachine.OpenSubKey(ControlRegPath, True) 'обработка ключа реестра 
            ' StorageDevicePolicies may not exist yet, and OpenSubKey on the next line returns
            ' Nothing for a missing key, so the subkey is created first.
            RegKey2.CreateSubKey("StorageDevicePolicies").Close()
            RegKey2.Close()
            RegKey2 = Microsoft.Win32.Registry.LocalMachine.OpenSubKey(ReadAndWriteRegPath, True)
            RegKey2.SetValue("WriteProtect", WriteProtectValue)
            RegKey2.Close()

        End If
        If StartValue = 3 And WriteProtectValue = 1 Then
        ElseIf StartValue = 3 And WriteProtectValue = 0 Then

        End If
    End Sub
End Class
