Imports LMHypKernelWrp11

' The mobile setting and the options tab are shared by every object, so tests run one at a time.
<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>Does the host's part for the tests: a kernel, a wrapper and an initialised object.</summary>
Public MustInherit Class HostTestBase
    Protected Shared ReadOnly Placeholder As Integer = Color.FromArgb(216, 223, 234).ToArgb()
    ' The host has one kernel for its whole run, and the options tab keeps the one it was made with.
    Protected Shared ReadOnly Kernel As New CLMKernel()
    Protected ReadOnly Folder As String = IO.Path.Combine(IO.Path.GetTempPath(), IO.Path.GetRandomFileName())

    Protected Sub New()
        IO.Directory.CreateDirectory(Folder)
        Kernel.ApplicationLanguage = "en-US"
        Kernel.Page.WebResLang = "en"
        Kernel.UndoPushed.Clear()
        Kernel.SizeChanges.Clear()
        Kernel.UndoClosed = 0
        Kernel.Modified = 0
        Kernel.CurrentHTMLName = IO.Path.Combine(Folder, "index.html")
    End Sub

    Protected Function NewObject(Optional ByVal name As String = "facebook1") As OBJFacebook
        Dim obj As New OBJFacebook()
        obj.Init(New CLMObject(Kernel, "LMFacebook", name))
        Return obj
    End Function

    ''' <summary>Runs an export or a save into a file and gives back what it wrote.</summary>
    Protected Function Written(ByVal write As Action(Of KernFileIO.KernFileIO)) As String
        Dim path As String = IO.Path.Combine(Folder, "written.txt")
        Dim fio As New KernFileIO.KernFileIO(path, True)
        write(fio)
        fio.Close()
        Return IO.File.ReadAllText(path)
    End Function

    Protected Function LoadText(ByVal obj As OBJFacebook, ByVal text As String) As Boolean
        Dim path As String = IO.Path.Combine(Folder, "facebook.lmo")
        IO.File.WriteAllText(path, text)
        Dim fio As New KernFileIO.KernFileIO(path, False)
        Try
            Return obj.Load(fio)
        Finally
            fio.Close()
        End Try
    End Function
End Class
