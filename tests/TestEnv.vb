<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' What the program does once at start and the tests need too: its working folder is the output
''' folder, and the texts are loaded once (LoadResources adds to a collection that takes a key once).
''' </summary>
Public Module TestEnv
    Private textsLoaded As Boolean

    Public Sub LoadTexts()
        If textsLoaded Then Return
        Directory.SetCurrentDirectory(AppDomain.CurrentDomain.BaseDirectory)
        Pegasus.CommonLib.LoadResources()
        textsLoaded = True
    End Sub
End Module
