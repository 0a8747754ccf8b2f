''' <summary>
''' Starts the installed catalog (LocalApplicationData\SchoolLibray\Run\SLC.exe, as VariablesKit
''' builds StrtFlSLC) again after the catalog has closed for a restart.
''' </summary>
Module StartControl
    Sub Main()
        System.Diagnostics.Process.Start(System.IO.Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.LocalApplicationData), "SchoolLibray", "Run", "SLC.exe"))
    End Sub
End Module
