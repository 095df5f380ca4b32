' The jobs of the setup dialog, driven as the example drives it: shown, its controls set and
' its buttons clicked, then closed. Needs a display (Xvfb); no test opens a modal box.
Imports System.Drawing
Imports System.IO
Imports System.Windows.Forms
Imports ASCOM.AGF_AP_LX200
Imports Xunit

''' <summary>
''' Tests the setup dialog against the shared settings object. Each test starts from an empty
''' settings store: the constructor sets this up, and the test then sets any stored values it needs.
''' It opens the form with Open, reaches controls by name through Ctl, and then edits controls or
''' clicks buttons. Most tests then check MySettings.Default directly. Settings are always changed
''' before Open, because the form shows the values it finds when opened. WMI_PNP_DEVICES is cleared
''' before and after each test, so only a test that sets it sees detected ports.
''' </summary>
Public Class SetupDialogFormTests
    Implements IDisposable

    ''' <summary>
    ''' This is the one shared default instance, so values set in memory by an earlier test remain
    ''' until Reload runs.
    ''' </summary>
    Private ReadOnly Settings As ASCOM.AGF_AP_LX200.My.MySettings = ASCOM.AGF_AP_LX200.My.MySettings.Default
    Private Form As SetupDialogForm

    Public Sub New()
        ' With the variable unset, the device query returns no devices and the port list holds
        ' only the separator and fixed ports.
        Environment.SetEnvironmentVariable("WMI_PNP_DEVICES", Nothing)
        ' A fresh user: the settings live in a folder of the tests' own, emptied before each test.
        Dim store As String = Path.Combine(Path.GetTempPath(), "agf-setup-tests")
        Environment.SetEnvironmentVariable("XDG_DATA_HOME", store)
        If Directory.Exists(store) Then Directory.Delete(store, True)
        ' Reload drops in-memory values and reads the now empty store, so every setting starts at
        ' its default.
        Settings.Reload()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        ' Open keeps the form in this field so it is disposed here, even when an assertion failed
        ' first.
        If Form IsNot Nothing Then Form.Dispose()
        Environment.SetEnvironmentVariable("WMI_PNP_DEVICES", Nothing)
    End Sub

    Private Function Open() As SetupDialogForm
        Form = New SetupDialogForm()
        ' Show, not ShowDialog, lets the test keep running and drive the controls while the form
        ' is up.
        Form.Show()
        Return Form
    End Function

    Private Function Ctl(Of T As Control)(ByVal name As String) As T
        ' The search covers nested containers; an unknown name leaves the result empty, and
        ' indexing it throws, which fails the test.
        Return DirectCast(Form.Controls.Find(name, True)(0), T)
    End Function

    Private Function Combo() As ComboBox
        Return Ctl(Of ComboBox)("ComboBoxCom")
    End Function

    <Fact>
    Public Sub OpenShowsStoredSettingsAndSelectsStoredPort()
        Settings.CommPort = "COM12" : Settings.CommPortIndex = 12 : Settings.MaxStep = 9000
        Settings.StepSize = 20 : Settings.MaxIncrement = 4000 : Settings.Position = 3000
        Settings.Fast = True : Settings.AGFbox = True : Settings.FocusMotor = 2
        Open()
        Assert.True(Form.Visible)
        ' With no detected ports the list is the separator at 0 plus COM1 to COM255 at 1 to 255,
        ' so a port's index equals its number.
        Assert.Equal(256, Combo().Items.Count)
        Assert.Equal("_____", Combo().Items(0))
        Assert.Equal("COM1", Combo().Items(1))
        Assert.Equal("COM255", Combo().Items(255))
        Assert.Equal("COM12", Ctl(Of TextBox)("textBox1").Text)
        Assert.Equal("COM12", Settings.CommPort)
        Assert.Equal("9000", Ctl(Of TextBox)("TextBox2").Text)
        Assert.Equal(20D, Ctl(Of NumericUpDown)("NumericUpDown3").Value)
        Assert.Equal("4000", Ctl(Of TextBox)("TextBox3").Text)
        Assert.Equal("3000", Ctl(Of TextBox)("TextBox4").Text)
        Assert.True(Ctl(Of CheckBox)("CheckBoxFast").Checked)
        Assert.True(Ctl(Of CheckBox)("CheckBoxAGF").Checked)
        Assert.True(Ctl(Of RadioButton)("RadioButton2").Checked)
        Assert.Equal(New Size(48, 56), Ctl(Of PictureBox)("PictureBox1").Image.Size)
    End Sub

    <Fact>
    Public Sub StoredPortIsSelectedWhenDetectedPortsWereRemoved()
        ' COM255 was stored at index 257 while two ports were detected; none are now.
        Settings.CommPort = "COM255" : Settings.CommPortIndex = 257
        Open()
        ' Index 257 lies past the 256 items, and the stored port name COM255 is what the test
        ' expects to be selected, at index 255.
        Assert.Equal(255, Combo().SelectedIndex)
        Assert.Equal("COM255", Settings.CommPort)
    End Sub

    <Fact>
    Public Sub FocusMotorOtherThanTwoChecksMotorOne()
        Settings.FocusMotor = 3
        Open()
        Assert.True(Ctl(Of RadioButton)("RadioButton1").Checked)
        Assert.False(Ctl(Of RadioButton)("RadioButton2").Checked)
    End Sub

    <Fact>
    Public Sub ChoosingPortSetsItAndSeparatorKeepsItWithMessage()
        Settings.CommPortIndex = 1
        Open()
        Dim message As Label = Ctl(Of Label)("LabelMessage")
        ' Index 0 is the separator, so CommPort keeps COM1, taken from stored index 1, and the
        ' message appears.
        Combo().SelectedIndex = 0
        Assert.Equal("COM1", Settings.CommPort)
        Assert.True(message.Visible)
        Assert.Equal("Seperator is not a valid com port", message.Text)
        Combo().SelectedIndex = 100
        Assert.Equal("COM100", Ctl(Of TextBox)("textBox1").Text)
        Assert.Equal("COM100", Settings.CommPort)
        Assert.False(message.Visible)
    End Sub

    <Fact>
    Public Sub DefaultButtonsSetValuesAndBoundSettings()
        Open()
        Ctl(Of TextBox)("TextBox2").Text = "8000"
        Ctl(Of Button)("Button3").PerformClick()
        Assert.Equal(8000, Settings.MaxIncrement)
        ' Button4 is expected to set Position to half of the 8000 in TextBox2, which gives 4000.
        Ctl(Of Button)("Button4").PerformClick()
        Assert.Equal("4000", Ctl(Of TextBox)("TextBox4").Text)
        Assert.Equal(4000, Settings.Position)
        Ctl(Of TextBox)("TextBox2").Text = ""
        ' With empty text there is no number to halve, and Position keeps 4000.
        Ctl(Of Button)("Button4").PerformClick()
        Assert.Equal(4000, Settings.Position)
        Ctl(Of NumericUpDown)("NumericUpDown3").Value = 50
        ' Button5 restores all four defaults whatever the controls hold: 10000, 10, 10000 and
        ' 5000.
        Ctl(Of Button)("Button5").PerformClick()
        Assert.Equal(10000, Settings.MaxStep)
        Assert.Equal(10, Settings.StepSize)
        Assert.Equal(10000, Settings.MaxIncrement)
        Assert.Equal(5000, Settings.Position)
    End Sub

    <Fact>
    Public Sub EditingBoxesUpdatesBoundSettings()
        Open()
        Ctl(Of TextBox)("textBox1").Text = "COM9"
        Ctl(Of TextBox)("TextBox2").Text = "1234"
        Ctl(Of TextBox)("TextBox3").Text = "567"
        Ctl(Of TextBox)("TextBox4").Text = "89"
        Ctl(Of NumericUpDown)("NumericUpDown3").Value = 55
        Assert.Equal("COM9", Settings.CommPort)
        Assert.Equal(1234, Settings.MaxStep)
        Assert.Equal(567, Settings.MaxIncrement)
        Assert.Equal(89, Settings.Position)
        Assert.Equal(55, Settings.StepSize)
    End Sub

    <Fact>
    Public Sub TextThatIsNoNumberKeepsTheSetting()
        Open()
        Ctl(Of TextBox)("TextBox2").Text = "1234"
        ' Empty text does not parse, so the bound MaxStep keeps the last number entered, 1234.
        Ctl(Of TextBox)("TextBox2").Text = ""
        Assert.Equal(1234, Settings.MaxStep)
    End Sub

    <Fact>
    Public Sub OkStoresChoicesAndTheyShowAfterSaveAndReload()
        Open()
        Combo().SelectedIndex = 3
        Ctl(Of CheckBox)("CheckBoxFast").Checked = True
        Ctl(Of CheckBox)("CheckBoxAGF").Checked = True
        Ctl(Of RadioButton)("RadioButton2").Checked = True
        Ctl(Of Button)("OK_Button").PerformClick()
        Assert.Equal(DialogResult.OK, Form.DialogResult)
        Assert.Equal(3, Settings.CommPortIndex)
        Assert.True(Settings.Fast)
        Assert.True(Settings.AGFbox)
        Assert.Equal(2, Settings.FocusMotor)
        ' OK also records where the form stands.
        Assert.Equal(Form.Location, Settings.SetupPos)
        ' The values are saved and then read back from the store, so the second form shows what
        ' was persisted rather than what remains in memory.
        Settings.Save()
        Settings.Reload()
        Form.Dispose()
        Open()
        Assert.Equal("COM3", Ctl(Of TextBox)("textBox1").Text)
        ' MaxStep was never changed, so this is its default reloaded from the store.
        Assert.Equal("10000", Ctl(Of TextBox)("TextBox2").Text)
        Assert.True(Ctl(Of CheckBox)("CheckBoxAGF").Checked)
        Assert.True(Ctl(Of RadioButton)("RadioButton2").Checked)
    End Sub

    <Fact>
    Public Sub SettingsLeftAtDefaultAreSavedAsThemselves()
        Open()
        Ctl(Of Button)("OK_Button").PerformClick()
        ' Without the SettingsSaving handler in MySettings, CommPort would be written empty and
        ' come back empty or defaulted.
        Settings.Save()
        Settings.Reload()
        Assert.Equal("COM1", Settings.CommPort)
    End Sub

    <Fact>
    Public Sub CancelStillStoresChoices()
        Settings.FocusMotor = 2
        Open()
        Ctl(Of CheckBox)("CheckBoxFast").Checked = True
        Ctl(Of RadioButton)("RadioButton1").Checked = True
        Ctl(Of Button)("Cancel_Button").PerformClick()
        Assert.Equal(DialogResult.Cancel, Form.DialogResult)
        Assert.True(Settings.Fast)
        Assert.Equal(1, Settings.FocusMotor)
    End Sub

    <Fact>
    Public Sub DetectedPortsListedFirstSortedAndSelectable()
        ' COM3 was stored when it was the only detected port; COM10 now comes before it.
        Settings.CommPort = "COM3" : Settings.CommPortIndex = 0
        Dim devices As String = Path.GetTempFileName()
        ' Only the first two devices are expected to be listed: the third has status Error and the
        ' fourth names no COM port.
        File.WriteAllLines(devices, {"USB Serial Device (COM3)" & vbTab & "OK", "USB-to-Serial Comm Port (COM10)" & vbTab & "OK",
                                     "Bluetooth Link (COM5)" & vbTab & "Error", "USB Input Device" & vbTab & "OK"})
        Environment.SetEnvironmentVariable("WMI_PNP_DEVICES", devices)
        Open()
        ' The file is deleted once the form is open, so the later checks rely on the list that was
        ' built when the form opened.
        File.Delete(devices)
        ' 258 items are expected: the 2 detected ports, the separator and COM1 to COM255.
        Assert.Equal(258, Combo().Items.Count)
        ' Detected ports are listed by number, COM10 before COM3, as port, five spaces and device
        ' name without the parenthesised port.
        Assert.Equal("COM10     USB-to-Serial Comm Port", Combo().Items(0))
        Assert.Equal("COM3     USB Serial Device", Combo().Items(1))
        Assert.Equal("_____", Combo().Items(2))
        Assert.Equal("COM1", Combo().Items(3))
        ' The stored index 0 now holds COM10, yet the stored name COM3 is kept.
        Assert.Equal("COM3", Settings.CommPort)
        Combo().SelectedIndex = 0
        Assert.Equal("COM10", Ctl(Of TextBox)("textBox1").Text)
        Assert.Equal("COM10", Settings.CommPort)
    End Sub
End Class
