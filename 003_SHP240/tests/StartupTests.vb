Imports SHP240
Imports Microsoft.Win32

''' <summary>The start-up of the program and its licence check.</summary>
Public Class StartupTests
    ''' <summary>
    ''' Under HKEY_CLASSES_ROOT; the test removes the whole SHP240 key afterwards.
    ''' </summary>
    Private Const RegKey As String = "HKEY_CLASSES_ROOT\SHP240\Registration"

    <Fact>
    Public Sub StartsInDemoModeWithThePanelAndDefaults()
        Dim form = Program.Main
        Assert.True(OnUi(Function() form.Visible), "visible")
        Assert.True(DemoMode, "demo")
        Assert.False(StartUpFlag, "startup")
        Assert.True(OnUi(Function() form.SerialPort1.IsOpen), "port")
        ' The image arrays are filled at start-up up to these indexes.
        Assert.NotNull(LokImageArray(30))
        Assert.NotNull(GrpImageArray(15))
        Assert.Equal({"60", "5", "4"}, OnUi(Function() {Config.MaxAB.Text, Config.MaxGrp.Text, Config.MaxLT.Text}))
    End Sub

    <Fact>
    Public Sub ACdCodeWithoutLicenceAsksForActivationAndAWrongCodeKeepsDemoMode()
        Dim form = Program.Main
        ' Found by reflection to call the private check directly.
        Dim check = GetType(SHP240.Main).GetMethod("CheckRegistration", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)
        My.Computer.Registry.SetValue(RegKey, "CDCODE", "TEST1-TEST2-TEST3-TEST4-TEST5")
        Try
            ' Deleting a file that doesn't exist raises no error.
            IO.File.Delete("Reg.cob")
            ' BeginInvoke, since the registration dialog is modal.
            form.BeginInvoke(Sub() check.Invoke(form, Nothing))
            Dim dialog = WaitForForm(Of Registratie)()
            Assert.NotNull(dialog)
            Assert.Equal("TEST1-TEST2-TEST3-TEST4-TEST5", OnUi(Function() dialog.CDcodeTxt.Text))
            ' The request code has nine hyphen-separated groups of four digits.
            Assert.Matches("^\d{4}-\d{4}(-\d{4}){6}-\d{4}$", OnUi(Function() dialog.RequestCode.Text))
            OnUi(Sub()
                     dialog.ActivatieCode.Text = "AAAAA-BBBBB-CCCCC-DDDDD-EEEEE"
                     dialog.OkButton.PerformClick()
                 End Sub)
            Assert.True(WaitFor(Function() Not dialog.Visible))
            ' Lets messages still queued after the dialog run before DemoMode is read.
            OnUi(Sub() Application.DoEvents())
            Assert.True(DemoMode)
            Assert.False(IO.File.Exists("Reg.cob"))
        Finally
            ' False makes the delete quiet when the key is already gone.
            Registry.ClassesRoot.DeleteSubKeyTree("SHP240", False)
        End Try
    End Sub
End Class
