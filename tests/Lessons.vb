<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>Makes fresh working folders for the tests, with or without TreeViewApp's four lesson texts.</summary>
Module Lessons
    Public ReadOnly Files As String() = {"c:\Doc\tamahiyo-1.txt", "c:\Doc\tamahiyo-2.txt", "c:\Doc\tamahiyo-3.txt", "c:\Doc\Color構造体メンバ一覧.txt"}

    Public Sub FreshFolder()
        Environment.CurrentDirectory = Directory.CreateDirectory(Path.Combine(Path.GetTempPath(), Path.GetRandomFileName())).FullName
    End Sub

    Public Sub InFreshFolder()
        FreshFolder()
        For Each name In Files
            File.WriteAllText(name, "text of " & name)
        Next
    End Sub
End Module
