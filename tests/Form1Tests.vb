''' <summary>
''' Tests drive Form1 against a throwaway Mono registry hive whose folder the shared constructor
''' sets through MONO_REGISTRY_PATH. ShowForm seeds the USBSTOR Start value and an optional
''' WriteProtect value, then shows a new form. Read fetches values back after ButtonOk saves.
''' Because ShowForm resets the StorageDevicePolicies key on every call, one form's saved state does
''' not carry into the next form.
''' </summary>
Public Class Form1Tests
    Const UsbStor As String = "System\CurrentControlSet\Services\USBSTOR"
    Const Policies As String = "System\CurrentControlSet\Control\StorageDevicePolicies"

    Shared Sub New()
        ' Mono's registry keeps its machine hive in the folder MONO_REGISTRY_PATH names.
        Environment.SetEnvironmentVariable("MONO_REGISTRY_PATH", IO.Path.Combine(IO.Path.GetTempPath(), "usb-tests-" & Guid.NewGuid().ToString("N")))
    End Sub

    ' Seeds Start, and WriteProtect unless it is Nothing (then the Control key without StorageDevicePolicies), and shows Form1.
    Private Shared Function ShowForm(start As Integer, writeProtect As Object) As Form1
        Registry.LocalMachine.CreateSubKey(UsbStor).SetValue("Start", start)
        ' throwOnMissing False lets this run when the key is absent, and it clears any
        ' WriteProtect left by an earlier form.
        Registry.LocalMachine.CreateSubKey("System\CurrentControlSet\Control").DeleteSubKeyTree("StorageDevicePolicies", False)
        If writeProtect IsNot Nothing Then Registry.LocalMachine.CreateSubKey(Policies).SetValue("WriteProtect", writeProtect)
        Dim form As New Form1()
        form.Show()
        Return form
    End Function

    Private Shared Function Read(path As String, name As String) As Object
        Dim key = Registry.LocalMachine.OpenSubKey(path)
        ' A missing key yields Nothing instead of an exception.
        Return If(key Is Nothing, Nothing, key.GetValue(name))
    End Function

    <Fact>
    Public Sub StartShowsSavedState()
        Using form = ShowForm(4, 1)
            Assert.True(form.RadioButtondisable.Checked)
            Assert.True(form.RadioButtonreadonly.Checked)
            Assert.False(form.GroupBox2.Enabled)
        End Using
        ' With no StorageDevicePolicies key, the asserts expect neither the read-only nor the
        ' read-write option to be preselected.
        Using form = ShowForm(3, Nothing)
            Assert.True(form.RadioButtonenable.Checked)
            Assert.False(form.RadioButtonreadonly.Checked)
            Assert.False(form.RadioButtonreadwrite.Checked)
            Assert.True(form.GroupBox2.Enabled)
        End Using
    End Sub

    <Fact>
    Public Sub ChoosingOffGreysReadWriteGroup()
        Using form = ShowForm(3, Nothing)
            form.RadioButtondisable.Checked = True
            Assert.False(form.GroupBox2.Enabled)
            form.RadioButtonenable.Checked = True
            Assert.True(form.GroupBox2.Enabled)
        End Using
    End Sub

    <Fact>
    Public Sub SaveWritesChoice()
        Using form = ShowForm(4, Nothing)
            form.RadioButtonenable.Checked = True
            form.RadioButtonreadonly.Checked = True
            form.ButtonOk.PerformClick()
        End Using
        ' The values are read after the Using block disposes the form, so they come from the
        ' registry, not from the controls.
        Assert.Equal(3, Read(UsbStor, "Start"))
        Assert.Equal(1, Read(Policies, "WriteProtect"))

        Using form = ShowForm(3, 1)
            form.RadioButtonreadwrite.Checked = True
            form.RadioButtondisable.Checked = True
            form.ButtonOk.PerformClick()
        End Using
        Assert.Equal(4, Read(UsbStor, "Start"))
        ' WriteProtect is expected to keep its seeded 1 although read-write was picked, because
        ' USB was switched off afterwards.
        Assert.Equal(1, Read(Policies, "WriteProtect"))
    End Sub

    <Fact>
    Public Sub CloseButtonClosesForm()
        Dim form = ShowForm(3, Nothing)
        form.Button1.PerformClick()
        ' Button1 is expected to dispose the form itself, which is why no Using block wraps it.
        Assert.True(form.IsDisposed)
    End Sub
End Class
