Namespace My

    'This class allows you to handle specific events on the settings class and holds the helpers
    'built on the settings.
    Partial Friend NotInheritable Class MySettings

        ''' <summary>
        ''' Full path of a file or folder under the program's fixed base folder (C:\Zenvorio on
        ''' Windows). A BaseFolder setting takes its place; elsewhere than Windows it is the folder
        ''' named by the ZENVORIO_BASE environment variable, or the Zenvorio folder the build copies
        ''' beside the program. Relative is written with "\" as the Windows paths were, for example
        ''' ZenvorioPath("Aim.nmbo\AimDefTable\Aim_Maximos_File.nbo").
        ''' </summary>
        Public Function ZenvorioPath(ByVal Relative As String) As String
            Dim Base As String = BaseFolder
            If Base = "" Then Base = If(IO.Path.DirectorySeparatorChar = "\"c, "C:\Zenvorio", Environment.GetEnvironmentVariable("ZENVORIO_BASE"))
            If String.IsNullOrEmpty(Base) Then Base = IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "Zenvorio")
            Return IO.Path.Combine(Base, Relative.Replace("\"c, IO.Path.DirectorySeparatorChar))
        End Function

    End Class

End Namespace
