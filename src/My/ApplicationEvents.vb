Namespace My
    Partial Friend Class MyApplication
        ''' <summary>
        ''' The form named on the command line, FrmThuonghieu or FrmGiavangOnline, becomes the main
        ''' form; with no such name OnCreateMainForm starts FrmMain.
        ''' </summary>
        Private Sub MyApplication_Startup(ByVal sender As Object, ByVal e As Microsoft.VisualBasic.ApplicationServices.StartupEventArgs) Handles Me.Startup
            If e.CommandLine.Count = 0 Then Return
            Select Case e.CommandLine(0)
                Case "FrmThuonghieu"
                    Me.MainForm = Global.MideNix._0.FrmThuonghieu
                Case "FrmGiavangOnline"
                    Me.MainForm = Global.MideNix._0.FrmGiavangOnline
            End Select
        End Sub
    End Class
End Namespace
