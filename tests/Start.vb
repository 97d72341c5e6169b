Imports Microsoft.Win32

' The tests drive windows and one Ghostscript at a time.
<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Starts Form1 as the program does, on a machine where the program was just installed.
''' </summary>
Friend Module Start

    Friend Const TrialValue As String = "{65B2E542-E491-4762-90DB-C18B1201A093}"

    Friend Function TrialKey() As RegistryKey
        Return Registry.CurrentUser.CreateSubKey("Software\Adobe\PDF Settings")
    End Function

    ''' <summary>Stores the install date the way Form1_Load does; Nothing leaves a new install.</summary>
    Friend Sub Installed(ByVal install_date As Date?)
        Using config As RegistryKey = TrialKey()
            If install_date.HasValue Then
                config.SetValue(TrialValue, Convert.ToBase64String(New Form1().Encrypt(CStr(install_date.Value))))
            Else
                config.DeleteValue(TrialValue, False)
            End If
        End Using
    End Sub

    ''' <summary>A new install's first start, with an empty output folder of its own.</summary>
    Friend Function Started() As Form1
        Installed(Nothing)
        Dim form As New Form1()
        form.Show()
        Application.DoEvents()
        form.TxtOutputFolder.Text = NewFolder()
        Return form
    End Function

    Friend Function NewFolder() As String
        Dim folder As String = Path.Combine(Path.GetTempPath(), Path.GetRandomFileName())
        Directory.CreateDirectory(folder)
        Return folder
    End Function

    ''' <summary>
    ''' Runs action while every modal window it opens is closed; returns their titles and texts.
    ''' </summary>
    Friend Function Dialogs(ByVal action As Action) As List(Of String)
        Dim seen As New List(Of String)
        Using timer As New Timer With {.Interval = 100}
            AddHandler timer.Tick, Sub()
                                       For Each window As Form In Application.OpenForms.Cast(Of Form)().ToList()
                                           If window.Modal Then
                                               seen.Add(window.GetType().Name & ": " & window.Text & " " & String.Join(" ", TextsOf(window)))
                                               window.Close()
                                           End If
                                       Next
                                   End Sub
            timer.Start()
            action()
        End Using
        Return seen
    End Function

    Private Function TextsOf(ByVal window As Form) As IEnumerable(Of String)
        Return window.GetType().GetFields(Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).
            Where(Function(field) field.FieldType Is GetType(String)).Select(Function(field) CStr(field.GetValue(window)))
    End Function

    ''' <summary>Puts an Explorer on PATH that writes what it is asked to open into the file returned.</summary>
    Friend Function ExplorerLog() As String
        Dim folder As String = NewFolder()
        Dim log As String = Path.Combine(folder, "opened.txt")
        File.WriteAllText(Path.Combine(folder, "Explorer"), "#!/bin/sh" & vbLf & "echo ""$1"" >> """ & log & """" & vbLf)
        Process.Start("chmod", "+x """ & Path.Combine(folder, "Explorer") & """").WaitForExit()
        Environment.SetEnvironmentVariable("PATH", folder & Path.PathSeparator & Environment.GetEnvironmentVariable("PATH"))
        Return log
    End Function

    ''' <summary>Waits up to ten seconds for Explorer to have been asked to open something.</summary>
    Friend Function Opened(ByVal log As String) As String
        Dim until As Date = Now.AddSeconds(10)
        While Not File.Exists(log) AndAlso Now < until
            Threading.Thread.Sleep(100)
        End While
        Return If(File.Exists(log), File.ReadAllText(log).Trim(), "")
    End Function

End Module
