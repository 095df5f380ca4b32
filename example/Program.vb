' Does what a focuser driver's SetupDialog call does: shows the setup dialog and keeps the
' settings when the user presses OK.
Imports System.Windows.Forms
Imports ASCOM

Module Program
    Sub Main()
        Using F As New AGF_AP_LX200.SetupDialogForm()
            Dim result As DialogResult = F.ShowDialog()
            If result = DialogResult.OK Then AGF_AP_LX200.My.MySettings.Default.Save()
            Console.WriteLine("Result: " & result.ToString())
            Console.WriteLine("CommPort: " & AGF_AP_LX200.My.MySettings.Default.CommPort)
        End Using
    End Sub
End Module
