' Runs the program through the Visual Basic application framework with acmain as main form, kept
' to a single instance unless started with "newtimer". A repeated launch restores and focuses the
' running main form instead, while disableSI starts another copy with that argument.
Imports Microsoft.VisualBasic.ApplicationServices
Namespace mainns
    Class Program
        Inherits WindowsFormsApplicationBase


        Private Shared Instance As Program

        Public Sub New()
            MyBase.New()
            MyBase.EnableVisualStyles = True
            MyBase.MainForm = My.Forms.acmain
            ' A copy that disableSI starts with "newtimer" runs beside this one.
            MyBase.IsSingleInstance = Not Environment.GetCommandLineArgs().Contains("newtimer")
        End Sub

        Public Shared Sub Main(args As String())
            Instance = New Program
            Instance.Run(args)
        End Sub

        ''' <summary>
        ''' Runs in the first instance when a later launch is handed over to it.
        ''' </summary>
        Protected Overrides Sub OnStartupNextInstance(eventArgs As StartupNextInstanceEventArgs)
            With Instance
                .MainForm.Show()
                .MainForm.WindowState = FormWindowState.Normal
                .MainForm.Activate()
            End With
        End Sub

        Public Shared Sub disableSI()
            With Instance
                .IsSingleInstance = False
                Dim mystartinfo As New ProcessStartInfo(Application.ExecutablePath, "newtimer")
                Process.Start(mystartinfo)

            End With
        End Sub
    End Class
End Namespace
