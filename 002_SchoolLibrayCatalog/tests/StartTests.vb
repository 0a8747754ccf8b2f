Imports System.Reflection
Imports SchoolLibrayCatalog

''' <summary>
''' The start behind the licence check: the main window's Shown, the start window, and the restart
''' through the launcher StartControl.exe after a back-up is restored.
''' </summary>
<Collection("catalog")>
Public Class StartTests
    Implements IDisposable

    Public Sub Dispose() Implements IDisposable.Dispose
        CatalogEnv.CloseForms()
    End Sub

    ''' <summary>Raises the main window's Shown (its Show would run Load, which holds the licence check).</summary>
    Private Shared Sub Shown(general As FormGeneral)
        GetType(Form).GetMethod("OnShown", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(general, {EventArgs.Empty})
    End Sub

    <Fact>
    Public Sub TheMainWindowShownPutsTheLauncherInPlace()
        Dim general = CatalogEnv.Start()
        VariablesKit.SrokDayDif = 365   ' a key with a year left, as StatusLicKey reads it from ProgramReg
        CatalogEnv.Answering(Sub() Shown(general))
        Assert.Equal("2.2.1.0", FileVersionInfo.GetVersionInfo(Path.Combine(VariablesKit.KernellPth, "StartControl.exe")).FileVersion)
    End Sub

    <Fact>
    Public Sub TheStartWindowShowsAndRunsItsChecks()
        CatalogEnv.Start()
        VariablesKit.SrokDayDif = 365
        Dim start = Global.SchoolLibrayCatalog.My.MyProject.Forms.FormStartProgramm
        CatalogEnv.Answering(Sub() start.Show())
        ' Its Shown starts the progress, which runs to the end, reads slf08 and closes the start window.
        For i = 1 To 100
            If start.IsDisposed Then Exit For
            CatalogEnv.Pump(100)
        Next
        Assert.True(start.IsDisposed)
    End Sub

    ''' <summary>
    ''' The main window's close ends its process (End), so the restore runs in a runner of its own, whose
    ''' LocalApplicationData is this run's folder, where the built catalog is installed as Run/SLC.exe.
    ''' </summary>
    <Fact>
    Public Sub AfterARestoreTheLauncherStartsTheCatalogAgain()
        If Environment.GetEnvironmentVariable("CATALOG_RESTORE_RUN") IsNot Nothing Then
            Dim general = CatalogEnv.Start()
            VariablesKit.SrokDayDif = 365
            Shown(general)
            File.Copy(VariablesKit.FlPthWrkDB, VariablesKit.FlPthBkpDB & "SchLibDBWrk (1).slfr")
            CatalogEnv.Answering(Sub() general.mnuBackUpsBD.PerformClick())
            Dim backUp = Global.SchoolLibrayCatalog.My.MyProject.Forms.FormBackUp
            CatalogEnv.Answering(Sub() backUp.BttBackUp.PerformClick(), "Yes",
                Sub(f)
                    Dim fields = GetType(FileDialog).GetFields(BindingFlags.NonPublic Or BindingFlags.Instance)
                    CType(fields.First(Function(x) x.Name = "fileNameComboBox").GetValue(backUp.OpenFileBD), ComboBox).Text = VariablesKit.FlPthBkpDB & "SchLibDBWrk (1).slfr"
                    CType(fields.First(Function(x) x.Name = "openSaveButton").GetValue(backUp.OpenFileBD), Button).PerformClick()
                End Sub)
            Assert.Fail("closing the main window did not end the program")
        End If
        CatalogEnv.Start()
        For Each f In Directory.GetFiles(Path.GetDirectoryName(GetType(FormGeneral).Assembly.Location))
            File.Copy(f, VariablesKit.StrtFlSLC & Path.GetFileName(f).Replace("SchoolLibrayCatalog.exe", "SLC.exe"))
        Next
        Dim restore As New ProcessStartInfo("mono", String.Format("""{0}"" ""{1}"" -noshadow -method {2}.{3}", Environment.GetCommandLineArgs()(0),
            GetType(StartTests).Assembly.Location, GetType(StartTests).FullName, NameOf(AfterARestoreTheLauncherStartsTheCatalogAgain))) With {.UseShellExecute = False}
        restore.EnvironmentVariables("CATALOG_RESTORE_RUN") = "1"
        restore.EnvironmentVariables("XDG_DATA_HOME") = CatalogEnv.Root
        Using runner = Process.Start(restore)
            If Not runner.WaitForExit(120000) Then runner.Kill() : runner.WaitForExit()
            Assert.Equal(0, runner.ExitCode)
        End Using
        ' The installed catalog stops at the licence check (its message box waits), and is ended here.
        Dim slc As Process = Nothing
        For i = 1 To 600
            slc = Process.GetProcesses().FirstOrDefault(Function(p) CmdLine(p).Contains(Path.Combine(CatalogEnv.Root, "SchoolLibray", "Run", "SLC.exe")))
            If slc IsNot Nothing AndAlso File.ReadAllText(VariablesKit.LogFilePth).Contains("Файл лицензионного ключа не обнаружен. Выход.") Then Exit For
            Threading.Thread.Sleep(100)
        Next
        Assert.NotNull(slc)
        slc.Kill() : slc.WaitForExit()
        Assert.Contains("Файл лицензионного ключа не обнаружен. Выход.", File.ReadAllText(VariablesKit.LogFilePth))
        Directory.Delete(VariablesKit.StrtFlSLC, True)
    End Sub

    ''' <summary>A process's command line (Mono names every managed process "mono").</summary>
    Private Shared Function CmdLine(p As Process) As String
        Try
            Return File.ReadAllText("/proc/" & p.Id & "/cmdline")
        Catch
            Return ""
        End Try
    End Function
End Class
