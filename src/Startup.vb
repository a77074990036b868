''' <summary>
''' Start of the module: the suite launches it with "05496|&lt;user GUID&gt;"; MainStartup checks the launch and
''' assigns the user's rights before the main form opens.
''' </summary>
Module Startup
    <STAThread()> _
    Public Sub Main()
        Application.EnableVisualStyles()
        MainStartup()
        Application.Run(My.Forms.frmMainPurchase)
    End Sub
End Module
