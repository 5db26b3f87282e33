' Stand-in for the installers the program downloads and starts (frmUpdateLoading's update, the store's
' products in Download and Download2): it says which file was started and exits at once, installing nothing.
Module Setup
    Sub Main()
        Console.WriteLine("Installer stand-in " & Environment.GetCommandLineArgs()(0) & ": nothing to install.")
    End Sub
End Module
