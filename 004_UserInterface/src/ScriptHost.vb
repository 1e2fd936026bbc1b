' Stands in for IPLWIhost.ScriptHost, the Windows Script Host helper the program makes its desktop shortcut with.
Namespace Global.IPLWIhost

    ''' <summary>
    ''' Shortcuts in the user's special folders: a shortcut file there that starts a program (on
    ''' this machine a .desktop file, started with mono as the README's start command does).
    ''' </summary>
    Public Class ScriptHost
        Implements IDisposable

        Public Enum SpecialFolder
            Desktop = Environment.SpecialFolder.DesktopDirectory
        End Enum

        Public Sub CreateShortcut(ByVal folder As SpecialFolder, ByVal name As String, ByVal path As String, ByVal exe As String, ByVal description As String)
            Dim file As String = ShortcutFile(folder, name)
            IO.Directory.CreateDirectory(IO.Path.GetDirectoryName(file))
            IO.File.WriteAllText(file, String.Format("[Desktop Entry]{0}Type=Application{0}Name={1}{0}Comment={2}{0}Path={3}{0}Exec=env MONO_IOMAP=all mono ""{4}""{0}", vbLf, name, description, path, IO.Path.Combine(path, exe)))
        End Sub

        Public Sub DeleteShortcut(ByVal folder As SpecialFolder, ByVal name As String)
            If IO.File.Exists(ShortcutFile(folder, name)) Then IO.File.Delete(ShortcutFile(folder, name))
        End Sub

        Private Shared Function ShortcutFile(ByVal folder As SpecialFolder, ByVal name As String) As String
            Return IO.Path.Combine(Environment.GetFolderPath(CType(folder, Environment.SpecialFolder)), name & ".desktop")
        End Function

        Public Sub Dispose() Implements IDisposable.Dispose
        End Sub

    End Class

End Namespace
