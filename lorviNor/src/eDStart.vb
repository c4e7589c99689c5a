''' <summary>
''' The program's start: one instance only, the program database and libraries read, then the
''' main window. A .eDPanel path given on the command line travels in eDMainF.Tag, which
''' eDMain_Load opens.
''' </summary>
Module eDStart

    <STAThread()>
    Public Sub Main(ByVal eDArgs() As String)

        Application.EnableVisualStyles()
        Application.SetCompatibleTextRenderingDefault(False)

        dradaRioErrorMsgHeaderInitialisation()
        If dradaRioInstanceCheck() Then End

        dradaRioGlobalsInitialisation()

        If eDArgs.Length > 0 Then eDMainF.Tag = eDArgs(0)
        Application.Run(eDMainF)

    End Sub

End Module
