Imports System.Collections.Generic
Imports System.Windows.Forms

Partial Public Class SetupDialogForm

    Private SerialPortNameList As New List(Of String)


    Private Sub OK_Button_Click(ByVal sender As Object, ByVal e As EventArgs) Handles OK_Button.Click
        Me.DialogResult = DialogResult.OK
        Me.Close()
    End Sub

    Private Sub Cancel_Button_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Cancel_Button.Click
        Me.DialogResult = DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub ShowAscomWebPage(ByVal sender As Object, ByVal e As EventArgs) Handles PictureBox1.Click, PictureBox1.DoubleClick
        ' Click on ASCOM logo to show the ASCOM web page in the default browser
        Try
            System.Diagnostics.Process.Start("http://ascom-standards.org/")
        Catch noBrowser As System.ComponentModel.Win32Exception
            If noBrowser.ErrorCode = -2147467259 Then
                MessageBox.Show(noBrowser.Message)
            End If
        Catch other As System.Exception
            MessageBox.Show(other.Message)
        End Try
    End Sub

    Private Sub SetupDialogForm_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Mono's Binding constructor drops formattingEnabled, so text that doesn't parse (an
        ' emptied MaxStep box) throws; set it again so the setting just keeps its value.
        For Each c As Control In Controls
            For Each b As Binding In c.DataBindings
                b.FormattingEnabled = True
            Next
        Next
        ' Retrieve the current settings into the user interface
        BuildSerialPortComboBox()
        ' Setting the index raises SelectedIndexChanged, which overwrites textBox1 and the bound
        ' CommPort with the port at that index; when the detected ports have changed, the stored
        ' index may name another port, so then the stored port is looked up instead.
        Dim portIndex As Integer = My.Settings.CommPortIndex
        If portIndex < 0 OrElse portIndex >= ComboBoxCom.Items.Count OrElse PortNameAt(portIndex) <> My.Settings.CommPort Then
            portIndex = ComboBoxCom.FindStringExact(My.Settings.CommPort)
        End If
        ComboBoxCom.SelectedIndex = portIndex                   ' get selected COM port
        CheckBoxFast.Checked = My.Settings.Fast                 ' get Fast state
        CheckBoxAGF.Checked = My.Settings.AGFbox                ' get AGF box state
        If My.Settings.FocusMotor = 2 Then                      ' get Focus motor
            RadioButton2.Checked = True
        Else
            RadioButton1.Checked = True
        End If
    End Sub

    ''' <summary>
    ''' Runs on OK and on Cancel alike, so these choices are stored either way.
    ''' </summary>
    Private Sub SetupDialogForm_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        'save SelectedIndex
        My.Settings.CommPortIndex = ComboBoxCom.SelectedIndex
        My.Settings.Fast = CheckBoxFast.Checked                 ' save Fast state
        My.Settings.AGFbox = CheckBoxAGF.Checked                ' save AGF box state
        If RadioButton1.Checked Then                            ' save Focus motor
            My.Settings.FocusMotor = 1
        Else
            My.Settings.FocusMotor = 2
        End If

    End Sub

    Private Sub BuildSerialPortComboBox()
        Dim i As Integer
        ComboBoxCom.Items.Clear()
        GetComPorts()
        For i = 0 To SerialPortNameList.Count - 1
            ComboBoxCom.Items.Add(SerialPortNameList(i))
        Next i
        ' Separates detected ports from the fixed COM1 to COM255 list; selecting it shows a
        ' message instead of changing the port.
        ComboBoxCom.Items.Add("_____")
        For i = 1 To 255
            ComboBoxCom.Items.Add("COM" & i)
        Next i
    End Sub

    Private Sub GetComPorts()
        'Fills a list with the serial Com Ports currently installed on the system
        'Use this instead of My.Computer.Ports.SerialPortNames.item because this gives the COM desription
        Dim ComPortDescription As String
        Dim Indx As Integer
        Dim IndxEnd As Integer
        Try
            Dim searcher As New Management.ManagementObjectSearcher _
                ("root\CIMV2", "SELECT * FROM Win32_PnPEntity")
            Dim collection As Management.ManagementObjectCollection = searcher.Get()
            Dim queryObj As Management.ManagementObject
            For Each queryObj In collection
                ComPortDescription = queryObj.GetPropertyValue("Name")
                Indx = InStr(ComPortDescription, "(COM", CompareMethod.Binary)
                ' Devices whose Status is not "OK" are left out of the list.
                If queryObj.GetPropertyValue("Status") <> "OK" Then Indx = 0
                If Indx > 0 Then
                    IndxEnd = InStr(Indx, ComPortDescription, ")", CompareMethod.Binary)    'look for the closing ")"
                    ' Turns a device name like "USB Serial Device (COM3)" into "COM3     USB
                    ' Serial Device": the port goes first so the selection handler can read it
                    ' from the start, and the space before "(" is dropped.
                    SerialPortNameList.Add(Mid(ComPortDescription, Indx + 1, IndxEnd - Indx - 1) & "     " & Mid(ComPortDescription, 1, Indx - 2))
                End If
            Next queryObj
            ' Default string order, so "COM10" sorts before "COM2".
            SerialPortNameList.Sort()
        Catch e As Exception
            MsgBox("Error getting com ports: " & e.Message)
        End Try
    End Sub

    Private Sub ComboBoxCom_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles ComboBoxCom.SelectedIndexChanged
        'get current name and select in texbox1 to create driver
        Dim s As String
        LabelMessage.Visible = False
        s = PortNameAt(ComboBoxCom.SelectedIndex)
        If s <> "_____" Then textBox1.Text = s Else LabelMessage.Text = "Seperator is not a valid com port" : LabelMessage.Visible = True
    End Sub

    ' Combo text starts with the port name, so the first six characters trimmed give the port,
    ' e.g. "COM12     USB..." becomes "COM12".
    Private Function PortNameAt(ByVal index As Integer) As String
        Return Trim(Microsoft.VisualBasic.Left(CStr(ComboBoxCom.Items.Item(index)), 6))
    End Function

    Private Sub Button1_Click(sender As System.Object, e As System.EventArgs) Handles Button1.Click
        'Reset default
        TextBox2.Text = "10000"
    End Sub

    Private Sub Button2_Click(sender As System.Object, e As System.EventArgs) Handles Button2.Click
        'Default
        NumericUpDown3.Value = 10
    End Sub

    Private Sub Button3_Click(sender As System.Object, e As System.EventArgs) Handles Button3.Click
        'Default
        TextBox3.Text = TextBox2.Text
    End Sub

    Private Sub Button4_Click(sender As System.Object, e As System.EventArgs) Handles Button4.Click
        'Default
        TextBox4.Text = My.Settings.MaxStep / 2
    End Sub

    Private Sub Button5_Click(sender As System.Object, e As System.EventArgs) Handles Button5.Click
        'Default All
        Button1.PerformClick()
        Button2.PerformClick()
        Button3.PerformClick()
        Button4.PerformClick()
    End Sub


End Class
