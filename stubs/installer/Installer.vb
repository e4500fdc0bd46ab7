' Stand-in for Sytato's update installer, served by the stand-in update server
' (stubs/updateserver). It installs nothing: it says what it is and exits.
Module Installer

    Sub Main()
        Console.WriteLine("Sytato installer stand-in: nothing is installed.")
    End Sub

End Module
