Imports LMHypKernelWrp11
Imports LMWebCreatorKernelRes11

''' <summary>
''' Does the host editor's part for the plug-in, from the stand-in in stubs/: one object named
''' facebook1 in the site folder, its options tab, the host's general tab, the property grid and the
''' page. Save writes SITE/facebook.lmo; Export writes SITE/index.html.
''' Usage: example.exe SITE [--lang fr-FR] [--page-lang fr] [--mobile]
''' </summary>
Module Program
    ''' <summary>
    ''' Used both as the wrapper's object name and as the id in every export call, so the CSS rule,
    ''' the element id and the script all point at the same element.
    ''' </summary>
    Private Const UserId As String = "facebook1"

    Sub Main(ByVal args() As String)
        ' With no SITE argument, nothing is created and the process ends with exit code 2.
        If args.Length = 0 Then
            Console.Error.WriteLine("usage: example.exe SITE [--lang fr-FR] [--page-lang fr] [--mobile]")
            Environment.Exit(2)
        End If
        ' A relative SITE resolves against the current directory, so later paths and the window
        ' title are absolute.
        Dim site As String = IO.Path.GetFullPath(args(0))
        Dim kernel As New CLMKernel()
        ' Options are read after SITE in any order. A word that matches no Case is skipped
        ' silently.
        For i As Integer = 1 To args.Length - 1
            Select Case args(i)
                Case "--lang"
                    ' Moving i past the value means the next pass of the loop does not read that
                    ' value as an option.
                    i += 1
                    ' The application language picks the preview picture; for example, "fr-FR"
                    ' gives the "_fr" image name in the tests.
                    kernel.ApplicationLanguage = args(i)
                Case "--page-lang"
                    i += 1
                    ' The page language sets the widget locale in the export; for example, "fr"
                    ' becomes fr_FR and an unmapped "it" becomes en_US.
                    kernel.Page.WebResLang = args(i)
                Case "--mobile"
                    ' The mobile flag is shared and is read by Init, which starts the object full
                    ' width. It must therefore be set before the object is created below.
                    LMWebCreatorCommon.CoreCtx.IsMobile = True
            End Select
        Next
        ' The folder is created first, since both Save and Export open files in it. This is a
        ' no-op if the folder exists.
        IO.Directory.CreateDirectory(site)
        ' Export writes to this path, and the kernel makes file paths relative to it. It is set
        ' before Init and Load so every later step sees it.
        kernel.CurrentHTMLName = IO.Path.Combine(site, "index.html")
        Dim project As String = IO.Path.Combine(site, "facebook.lmo")

        Dim obj As New OBJFacebook()
        obj.Init(New CLMObject(kernel, "LMFacebook", UserId))
        ' Without a project file, the object keeps the defaults that Init set. The Boolean from
        ' Load is not checked; the tests show that text that isn't JSON returns False and leaves
        ' the object's earlier settings in place.
        If IO.File.Exists(project) Then
            Dim fio As New KernFileIO.KernFileIO(project, False)
            obj.Load(fio)
            fio.Close()
        End If

        ' Run blocks until the window closes. Nothing is saved on close, only through the Save
        ' button.
        Application.Run(MakeWindow(kernel, obj, project))
    End Sub

    Private Function MakeWindow(ByVal kernel As CLMKernel, ByVal obj As OBJFacebook, ByVal project As String) As Form
        ' The layout is a 360-wide tab control, then a 300-wide grid at x 360, a button column at
        ' x 670, and the page panel across the bottom from y 390.
        Dim window As New Form With {.Text = obj.GetPresetName() & " - " & IO.Path.GetDirectoryName(project), .ClientSize = New Size(1000, 640)}
        Dim tabs As New TabControl With {.Bounds = New Rectangle(0, 0, 360, 390)}
        Dim options As New TabPage(obj.GetPresetName()), general As New TabPage("General")
        tabs.TabPages.AddRange({options, general})
        obj.ShowTabElement(options)
        Dim generalTab As New LMTabGeneral With {.Dock = DockStyle.Fill}
        general.Controls.Add(generalTab)
        ' SetTabOptions puts the preset name on the general tab's label. SetTabPosition gives the
        ' tab the wrapper and its position flags.
        obj.SetTabOptions(generalTab)
        obj.SetTabPosition(generalTab)

        Dim grid As New PropertyGrid With {.Bounds = New Rectangle(360, 0, 300, 390)}
        Dim props As SocialPropertyClass = obj.GetPropertyClass()
        ' The property class keeps the grid that shows it, as the editor test also sets up before
        ' opening the code dialog.
        props.m_propertygrid = grid
        grid.SelectedObject = props

        Dim status As New Label With {.Bounds = New Rectangle(670, 80, 320, 60)}
        Dim save As New Button With {.Text = "Save", .Bounds = New Rectangle(670, 10, 100, 26)}
        AddHandler save.Click, Sub()
                                   ' True opens the project for writing and replaces it. The file
                                   ' is closed before the status reports the save.
                                   Dim fio As New KernFileIO.KernFileIO(project, True)
                                   obj.Save(fio)
                                   fio.Close()
                                   status.Text = "Saved " & project
                               End Sub
        Dim export As New Button With {.Text = "Export", .Bounds = New Rectangle(670, 42, 100, 26)}
        AddHandler export.Click, Sub()
                                     ExportPage(kernel, obj)
                                     status.Text = "Exported " & kernel.CurrentHTMLName
                                 End Sub

        Dim thumbnail As New Panel With {.Bounds = New Rectangle(670, 150, 48, 48)}
        ' The thumbnail is drawn at the panel's 48 by 48 size.
        AddHandler thumbnail.Paint, Sub(sender, e) obj.DrawThumbnail(e.Graphics, thumbnail.Width, thumbnail.Height)
        Dim page As New Panel With {.Bounds = New Rectangle(0, 390, 1000, 250), .BackColor = Color.White, .BorderStyle = BorderStyle.FixedSingle}
        ' The object is drawn 10 pixels in from the corner, at the wrapper size the object
        ' computed, for example 295 by 45 for the default like button.
        AddHandler page.Paint, Sub(sender, e) obj.Draw(e.Graphics, 10, 10, obj.m_objectwrp.w, obj.m_objectwrp.h)
        ' ReflectSizeChange raises this event. The panel repaints so a new size shows; the object
        ' name is ignored.
        AddHandler kernel.SizeChanged, Sub(name) page.Invalidate()

        window.Controls.AddRange({tabs, grid, save, export, status, thumbnail, page})
        Return window
    End Function

    ''' <summary>Writes the page: the object's CSS in the style element, its element in the body and its script after jQuery.</summary>
    Private Sub ExportPage(ByVal kernel As CLMKernel, ByVal obj As OBJFacebook)
        ' tab is passed ByRef to the body export and starts at 0.
        Dim w As Integer = obj.m_objectwrp.w, h As Integer = obj.m_objectwrp.h, tab As Integer
        Dim fio As New KernFileIO.KernFileIO(kernel.CurrentHTMLName, True)
        fio.WriteString("<!DOCTYPE html>" & vbCrLf & "<html><head><meta charset=""utf-8""><title>" & obj.GetPresetName() & "</title>" & vbCrLf & "<style>" & vbCrLf)
        ' The same 10, 10 offset and wrapper size as the page panel are used, with z-index 1 and
        ' the box visible.
        obj.ExportCSSObject(fio, "", "", UserId, 1, True, 10, 10, w, h)
        fio.WriteString("</style></head>" & vbCrLf & "<body>" & vbCrLf)
        obj.ExportHTMLLayoutObjectPre(fio, "", "", "", UserId, tab)
        ' jQuery is loaded before the object's script, which calls $(document).ready and other $
        ' selectors.
        fio.WriteString(vbCrLf & "<script src=""https://code.jquery.com/jquery-3.7.1.min.js""></script>" & vbCrLf & "<script>" & vbCrLf)
        obj.ExportToDHTML(fio, UserId, "")
        fio.WriteString(vbCrLf & "</script>" & vbCrLf & "</body></html>" & vbCrLf)
        ' Closing flushes the writer; until then index.html may be incomplete.
        fio.Close()
    End Sub
End Module
