' Stand-in for the host editor's kernel libraries: the kernel, the object wrapper and the page. The
' host program itself can't be had here; its settings are plain fields, and what the plug-in tells
' it is recorded where a caller can read it.
Namespace LMHypKernelWrp11

    Public Class CLMKernel
        ' Settings.
        Public ApplicationLanguage As String = "en-US"
        Public Page As New LMHypPageWRP11.CLMPage
        Public CurrentHTMLName As String = ""

        ' What the kernel was told.
        Public UndoPushed As New List(Of CLMObject)
        Public UndoClosed As Integer
        Public Modified As Integer
        Public SizeChanges As New List(Of String)
        Public Event SizeChanged(ByVal objectname As String)

        Private Const PageName As String = "page"
        Private Shared ReadOnly Palette() As Color = {Color.White, Color.FromArgb(59, 89, 152), Color.FromArgb(29, 33, 41), Color.FromArgb(233, 235, 238)}

        Public Sub GetAppliactionLanguage(ByRef lang As String)
            lang = ApplicationLanguage
        End Sub

        Public Function GetPageObjectName() As String
            Return PageName
        End Function

        Public Sub GetObjectFromName(ByVal name As String, ByRef obj As Object)
            If name = PageName Then obj = Page Else obj = Nothing
        End Sub

        Public Sub GetCurrentHTMLName(ByRef name As String)
            name = CurrentHTMLName
        End Sub

        ''' <summary>The file's path relative to the folder of the page being exported, web style; "" for no file.</summary>
        Public Function FileToRelatifPathWeb(ByVal file As String) As String
            If String.IsNullOrEmpty(file) Then Return ""
            Dim pageUri As New Uri(FullPath(CurrentHTMLName))
            Return Uri.UnescapeDataString(pageUri.MakeRelativeUri(New Uri(FullPath(file))).ToString())
        End Function

        Private Shared Function FullPath(ByVal path As String) As String
            Return IO.Path.GetFullPath(path.Replace("\"c, IO.Path.DirectorySeparatorChar))
        End Function

        ''' <summary>
        ''' Resolves "GlobalColorN" or "GlobalColorN:P" (P an opacity in percent) to alpha from 0 to 1
        ''' and red, green and blue.
        ''' </summary>
        Public Sub FindColorInPalette(ByVal name As String, ByRef alpha As Double, ByRef r As Integer, ByRef g As Integer, ByRef b As Integer, ByRef transparent As Integer, ByVal index As Integer)
            Dim parts() As String = name.Split(":"c)
            Dim c As Color = Palette(CInt(parts(0).Substring("GlobalColor".Length)) - 1)
            alpha = If(parts.Length > 1, CInt(parts(1)) / 100, 1)
            r = c.R
            g = c.G
            b = c.B
        End Sub

        Public Sub PushUndoModifyObject(ByVal obj As CLMObject, ByVal markStart As Boolean)
            UndoPushed.Add(obj)
        End Sub

        Public Sub UndoPropertyMarkEnd(ByVal modified As Boolean)
            UndoClosed += 1
        End Sub

        Public Sub ForceEventObjectModified()
            Me.Modified += 1
        End Sub

        Public Sub ReflectSizeChange(ByVal objectname As String)
            SizeChanges.Add(objectname)
            RaiseEvent SizeChanged(objectname)
        End Sub
    End Class

    ''' <summary>The host's wrapper of one page object: its names and its frame.</summary>
    Public Class CLMObject
        Private ReadOnly m_kernel As CLMKernel
        Public objectname As String
        Public dllname As String
        Public w As Integer
        Public h As Integer
        Public IsFullWidth As Boolean

        Public Sub New(ByVal kernel As CLMKernel, ByVal dllname As String, ByVal objectname As String)
            m_kernel = kernel
            Me.dllname = dllname
            Me.objectname = objectname
        End Sub

        Public Sub GetKernel(ByRef kernel As CLMKernel)
            kernel = m_kernel
        End Sub
    End Class

    Public Class CLink
    End Class

End Namespace

Namespace LMHypPageWRP11

    Public Class CLMPage
        ' The page language: a setting.
        Public WebResLang As String = "en"
    End Class

End Namespace

Namespace LMWebCreatorCommon

    Public Class CoreCtx
        ' The mobile-site setting.
        Public Shared IsMobile As Boolean
    End Class

End Namespace
