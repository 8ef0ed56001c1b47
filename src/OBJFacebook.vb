' Wraps a Facebook plugin (like button, recommend button, like box or comment box) as a page
' object: it keeps its settings in a JSON object, shows a preview bitmap chosen from those
' settings, and writes HTML, CSS and script on export. Init must run first, because it binds the
' kernel object wrapper, fills in the default settings and sizes the object through UpdateBmp.
' Load and CopyFrom call UpdateBmp again whenever they replace m_content. On export,
' ExportHTMLLayoutObjectPre writes the iframe or comments div, ExportCSSObject writes the sizing
' and background rules, and ExportToDHTML writes jQuery code that fills in the URL at page load
' and adds the SDK loader once per page.
Imports LMWCKernelRes
Imports KernFileIO
Imports LMHypKernelWrp11
Imports LMHypPageWRP11
Imports LMWebCreatorCommon
Imports System.Drawing.Imaging
Imports KernelManageObject
Imports LitJson

Public Class OBJFacebook
	Inherits KernelManageObject.CLMManageObject
	''' <summary>
	''' Preview image painted by Draw; UpdateBmp picks it from the resources by the name
	''' GetImageName builds, and its size drives the object's size.
	''' </summary>
	Public m_bmpDraw As Bitmap
	''' <summary>
	''' Fixed resource image drawn by DrawThumbnail, with magenta made transparent in Init.
	''' </summary>
	Public m_bmpThumbnail As Bitmap
    'Individual definitions
    Public likeButton As Boolean
    Public likeBox As Boolean
    Public commentBox As Boolean

    ' Liké (Like Button)		

    Public Const FacebookLikeButtonType = "recommendbutton"

    ' Recommendé (Like)		

    Public Const FacebookRecommendButtonType = "likebutton"

    ' Boite à LIKE (Like Box)	

    Public Const FacebookLikeBoxType = "likebox"

    ' Boite à commentaires (Comments Box) 

    Public Const FacebookCommentBoxType = "commentbox"

    ''' <summary>
    ''' These four strings are the layout values stored under "likebuttontype" or
    ''' "recommendbuttontype". They are passed unchanged as the layout parameter of the exported
    ''' iframe and appended to the preview image name.
    ''' </summary>
    Public Const FacebookLikeButtonTypeStandard = "standard"

    Public Const FacebookLikeButtonTypeBoxCount = "box_count"

    Public Const FacebookLikeButtonTypeButtonCount = "button_count"

    Public Const FacebookLikeButtonTypeButton = "button"


    ' ---

    Public m_content As JsonData

    Public m_isGroup As Boolean

    ''' <summary>
    ''' Six display settings set in Init. Entry 1 is the background colour and entry 4 the second
    ''' gradient colour. Entry 2 is the border colour, entry 3 the border width in pixels as text,
    ''' and entry 5 the gradient style number passed to GetBrush.
    ''' </summary>
    Public m_displayBox() As String
    Public m_height As Integer
    Public m_width As Integer
    Public m_border As Integer
    Public m_padding As Integer
    ''' <summary>
    ''' Only its count is read, by ExportDrawToFile: while it is empty, no background image is
    ''' produced.
    ''' </summary>
    Public m_socorder As ArrayList


    Public m_orientation As Boolean

    ''' <summary>
    ''' Kernel wrapper obtained in Init; language, palette, page and path lookups all go through it,
    ''' so they fail before Init.
    ''' </summary>
    Private m_kernel As LMHypKernelWrp11.CLMKernel

    Public m_socialobj As String = ""

    ''' <summary>
    ''' Resource set for preview images, the thumbnail and the preset name strings.
    ''' </summary>
    Public m_ResMan As Resources.ResourceManager

    Public Sub New()
        m_ResMan = New Resources.ResourceManager("LMFacebook.strings", [GetType]().Assembly)
    End Sub

    Public Overrides Sub Init(ByVal objet As Object)

        ' This must be set before anything below, since m_objectwrp is just a cast of this field.
        m_privateobjectwrp = objet

        m_objectwrp.GetKernel(m_kernel)

        m_netcomclass = New SocialPropertyClass(Me.m_objectwrp, Me)

        ' ReDim with upper bound 5 gives six entries, indexes 0 to 5, matching the reads in
        ' UpdateBmp, ExportCSSObject and ExportDrawToFile.
        ReDim m_displayBox(5)
        m_displayBox(0) = "False"
        m_displayBox(1) = "GlobalColor1:80"
        m_displayBox(2) = "GlobalColor2"
        m_displayBox(3) = "0"
        m_displayBox(4) = "GlobalColor1:80"
        m_displayBox(5) = "0"

        m_socorder = New ArrayList

        m_orientation = True
        m_isGroup = False

        ' définit les paramètres par défaut

        m_bmpThumbnail = CType(m_ResMan.GetObject("ImageThumbnail"), Bitmap)
        m_bmpThumbnail.MakeTransparent(Color.Magenta)

        ' m_content has to exist before ChangeTypeToLikeButton writes its "type" key and before
        ' UpdateBmp reads the settings.
        m_content = New JsonData
        ChangeTypeToLikeButton() 'The default
        m_content("likethispage") = "1"
        m_content("likebuttontype") = FacebookLikeButtonTypeStandard
        m_content("likebuttonshare") = "1"
        m_content("likethisurl") = "https://www.dalsatix.com"
        m_content("recommendthispage") = "1"
        m_content("recommendthisurl") = "https://www.dalsatix.com"
        m_content("recommendbuttontype") = FacebookLikeButtonTypeStandard
        m_content("recommendbuttonshare") = "1"
        m_content("recommendbuttonfriendface") = "0"
        m_content("commentthisurl") = "https://www.dalsatix.com"
        m_content("commentthispage") = "1"
        m_content("commentnumber") = "5"
        ' ---

        UpdateBmp()

        ' On mobile the object spans the full width, so UpdateBmp keeps the given width and
        ' derives only the height.
        If CoreCtx.IsMobile Then m_objectwrp.IsFullWidth = True

    End Sub

    ''' <summary>
    ''' Every edge is resizable and the aspect ratio is free.
    ''' </summary>
    Public Overrides Sub GetAnchorFlags(ByRef bMove As Boolean, ByRef bForceProportional As Boolean, ByRef bLeft As Boolean, ByRef bTop As Boolean, ByRef bRight As Boolean, ByRef bBottom As Boolean)
        Dim bResizable As Boolean = True

        bMove = True
        bForceProportional = False

        bLeft = bResizable
        bTop = bResizable
        bRight = bResizable
        bBottom = bResizable
    End Sub

    Public Overrides ReadOnly Property ObjectName() As String
        Get
            If m_objectwrp Is Nothing Then
                Return ""
            Else
                Return m_objectwrp.objectname
            End If
        End Get
    End Property

    ''' <summary>
    ''' Typed view of the wrapper stored by Init; it is Nothing until Init or a caller sets
    ''' m_privateobjectwrp.
    ''' </summary>
    Public ReadOnly Property m_objectwrp() As CLMObject
        Get
            Return CType(m_privateobjectwrp, CLMObject)
        End Get
    End Property

    ''' <summary>
    ''' Builds the resource name of the preview bitmap from the type, the share flag, the layout and
    ''' the application language. For example, a like button with share "1", layout "standard" and
    ''' language "fr-FR" gives "facebook_like_share_standard_fr". A comment box gives
    ''' "facebook_comment".
    ''' </summary>
    Public Function GetImageName() As String
        Dim str As String = "facebook"
        If IsLikeButtonType() Then str = str & "_like"
        If IsRecommendButtonType() Then str = str & "_recommend"
        If IsCommentBoxType() Then str = str & "_comment"

        If IsLikeButtonType() And m_content("likebuttonshare").ToString = "1" Then str = str & "_share"
        If IsRecommendButtonType() And m_content("recommendbuttonshare").ToString = "1" Then str = str & "_share"

        If IsLikeButtonType() Then str = str & "_" & m_content("likebuttontype").ToString
        If IsRecommendButtonType() Then str = str & "_" & m_content("recommendbuttontype").ToString

        Dim lang As String
        m_kernel.GetAppliactionLanguage(lang)
        ' A regional tag such as "fr-FR" is cut to "fr"; only French adds a suffix, and every
        ' other language uses the unsuffixed image.
        If lang.Contains("-") Then lang = Split(lang, "-")(0).ToLower
        If lang = "fr" Then str = str & "_" & lang

        Return str

    End Function

    ''' <summary>
    ''' Reads the JSON text written by Save. If reading or parsing throws, it returns False before
    ''' the parsed value is assigned, so m_content and the preview stay as they were.
    ''' </summary>
    Public Overrides Function Load(ByVal fio As KernFileIO.KernFileIO) As Boolean
        Try
            Dim temp As String = ""
            fio.LoadStringW(temp)

            m_content = JsonMapper.ToObject(temp)

        Catch
            Return False
        End Try
        UpdateBmp()
        Return True
    End Function

    Public Overrides Function SetPageMarkerTag() As String
        Return "FACEBOOK {"
    End Function

    ''' <summary>
    ''' Writes m_content as one JSON string, the form Load expects.
    ''' </summary>
    Public Overrides Function Save(ByVal fio As KernFileIO.KernFileIO) As Boolean

        Dim temp As String = JsonMapper.ToJson(m_content)
        fio.WriteString(temp)
        Return True
    End Function

    ''' <summary>
    ''' Picks the preview bitmap, falling back to "ImageDraw" when the named resource is missing or
    ''' the lookup throws. It then sizes the object from the bitmap plus border and padding on both
    ''' sides.
    ''' </summary>
    Public Sub UpdateBmp()
        Try
            Dim str As String = GetImageName()
            Dim image As System.Drawing.Bitmap = CType(m_ResMan.GetObject(str), Bitmap)
            If IsNothing(image) Then
                m_bmpDraw = CType(m_ResMan.GetObject("ImageDraw"), Bitmap)
            Else
                m_bmpDraw = image
            End If
        Catch ex As System.Exception
            m_bmpDraw = CType(m_ResMan.GetObject("ImageDraw"), Bitmap)

        End Try
        Try

            m_padding = 5

            ' Throws if entry 3 is not numeric; the empty Catch below then leaves the object size
            ' unchanged.
            m_border = CInt(m_displayBox(3))

            m_width = m_bmpDraw.Width
            m_height = m_bmpDraw.Height

            ' Example: a 200x40 preview with border 0 and padding 5 gives 210x50, or 310x50 for a
            ' comment box because of the extra 100 pixels of width.
            If IsCommentBoxType() Then m_width = m_bmpDraw.Width + 100

            If m_objectwrp.IsFullWidth = 0 Then
                m_objectwrp.w = m_width + m_border * 2 + m_padding * 2
                m_objectwrp.h = m_height + m_border * 2 + m_padding * 2
            Else
                ' At full width only the height follows the preview's proportions: with the 210x50
                ' box above and a width of 420, the height becomes 420 * 50 / 210 = 100.
                m_objectwrp.h = (m_objectwrp.w * (m_height + m_border * 2 + m_padding * 2)) / (m_width + m_border * 2 + m_padding * 2)
            End If

        Catch ex As System.Exception
        End Try
    End Sub

    ''' <summary>
    ''' A translucent white veil covers the whole frame first. Buttons are drawn at their natural
    ''' bitmap size in the top-left corner, while the comment box is stretched to the frame.
    ''' </summary>
    Public Overrides Sub Draw(ByVal graf As System.Drawing.Graphics, ByVal xi As Integer, ByVal yi As Integer, ByVal wi As Integer, ByVal hi As Integer)
        Using veil As New SolidBrush(Color.FromArgb(150, 255, 255, 255))
            graf.FillRectangle(veil, xi, yi, wi, hi)
        End Using
        If Not IsCommentBoxType() Then
            graf.DrawImage(m_bmpDraw, xi, yi)
        Else
            graf.DrawImage(m_bmpDraw, xi, yi, wi, hi)
        End If
    End Sub

    Public Overrides Sub DrawThumbnail(ByVal graf As System.Drawing.Graphics, ByVal wi As Integer, ByVal hi As Integer)
        graf.DrawImage(m_bmpThumbnail, 0, 0, wi, hi)
    End Sub

    Public Overrides Sub ReGenerate()
    End Sub

    ''' <summary>
    ''' Writes the base rules, then a rule for the object's div with the background image, fixed
    ''' size, optional border and hidden overflow. It also writes rules forcing the plugin iframe
    ''' and comments markup to fill that div.
    ''' </summary>
    Public Overrides Function ExportCSSObject(ByVal fio As KernFileIO.KernFileIO, ByVal strCSSObj As String, ByVal strCSSFrame As String, ByVal userid As String, ByVal zindex As Integer, ByVal visible As Boolean, ByVal x As Integer, ByVal y As Integer, ByVal w As Integer, ByVal h As Integer) As Boolean
        Dim transparent As Integer
        Dim aa, rr, gg, bb As Integer

        Dim border As String = ""

        Dim bg As String = "background:blue;"

        ' The border is written only for a width above zero, in the RGB of the palette colour in
        ' entry 2.
        If CInt(m_displayBox(3)) > 0 Then
            m_kernel.FindColorInPalette(m_displayBox(2), aa, rr, gg, bb, transparent, -1)
            border = "border:solid " & m_displayBox(3) & "px; border-color:rgb( " & rr & "," & gg & "," & bb & ") ;"
        End If

        ' Renders the background image for colour entry 1 and turns its file path into a path
        ' relative to the web output. The "background:url" rule then replaces the initial blue
        ' background.
        Dim fileCSSFile As String = Export2DImageToFile(m_displayBox(1))
        Dim rfileCSSFile As String
        rfileCSSFile = CStr(m_kernel.FileToRelatifPathWeb(fileCSSFile))

        m_kernel.FindColorInPalette(m_displayBox(1), aa, rr, gg, bb, transparent, -1)
        bg = "background:url( " & rfileCSSFile & ");" & "background-repeat:no-repeat;"

        MyBase.ExportCSSObject(fio, strCSSObj, strCSSFrame, userid, zindex, visible, x, y, w, h)

        fio.WriteString("#" & userid & " { " & bg & " padding: 10px; width: " & m_objectwrp.w.ToString & "px; height:" & m_objectwrp.h.ToString & "px;" & border & "overflow: hidden; }" & vbCrLf)
        ' Rules for both markups are written every time; only the one matching the exported type
        ' finds elements.
        fio.WriteString("#" & userid & " iframe { height: 100% !important; width: 100% !important; } " & vbCrLf)
        fio.WriteString("#" & userid & " > .fb-comments { height: 100% !important; width: 100% !important; } " & vbCrLf)
        fio.WriteString("#" & userid & " > .fb-comments > span { height: 100% !important; width: 100% !important; } " & vbCrLf)

        Return True
    End Function

    ''' <summary>
    ''' Writes the object's div with an iframe for like or recommend buttons, or an fb-comments div
    ''' for the comment box. A like box writes an empty div.
    ''' </summary>
    Public Overrides Function ExportHTMLLayoutObjectPre(ByVal fio As KernFileIO.KernFileIO, ByVal strFrameStart As String, ByVal strFrameEnd As String, ByVal alt As String, ByVal userid As String, ByRef tab As Integer) As Boolean

        fio.WriteString("<div id='" & userid & "'>")

        ' ---------------										
        Dim strOut As String = ""

        ' The locale defaults to en_US; only page languages fr, de, es and nl map to another
        ' locale.
        Dim lang As String = "en_US"

        Dim page As CLMPage
        m_kernel.GetObjectFromName(m_kernel.GetPageObjectName, page)

        If page.WebResLang = "fr" Then
            lang = "fr_FR"
        ElseIf page.WebResLang = "de" Then
            lang = "de_DE"
        ElseIf page.WebResLang = "es" Then
            lang = "es_ES"
        ElseIf page.WebResLang = "nl" Then
            lang = "nl_NL"
        End If

        If IsLikeButtonType() Then

            Dim url As String = m_content("likethisurl").ToString
            ' With "this page" chosen, href is written empty so that the ExportToDHTML script can
            ' insert the page URL at load time.
            If m_content("likethispage").ToString = "1" Then url = ""
            Dim share As String = "false"
            If m_content("likebuttonshare").ToString = "1" Then share = "true"
            Dim layout As String = m_content("likebuttontype").ToString


            strOut = strOut & "<iframe src=""https://www.facebook.com/plugins/like.php?locale=" & lang & "&amp;href=" & Uri.EscapeDataString(url) & "&amp;width&amp;layout=" & layout & "&amp;action=like&amp;show_faces=false&amp;share=" & share & """ scrolling=""no"" frameborder=""0"" style=""border:none; overflow:hidden; height:100%;"" allowTransparency=""true""></iframe>"

        ElseIf IsRecommendButtonType() Then

            Dim url As String = m_content("recommendthisurl").ToString
            If m_content("recommendthispage").ToString = "1" Then url = ""
            Dim share As String = "false"
            If m_content("recommendbuttonshare").ToString = "1" Then share = "true"
            ' The recommend button also passes show_faces from the friend-faces flag, which the
            ' like button always sends as false.
            Dim friendface = "false"
            If m_content("recommendbuttonfriendface").ToString = "1" Then friendface = "true"
            Dim layout As String = m_content("recommendbuttontype").ToString

            strOut = strOut & "<iframe src=""https://www.facebook.com/plugins/like.php?locale=" & lang & "&amp;href=" & Uri.EscapeDataString(url) & "&amp;width&amp;layout=" & layout & "&amp;action=recommend&amp;show_faces=" & friendface & "&amp;share=" & share & """ scrolling=""no"" frameborder=""0"" style=""border:none; overflow:hidden; height:100%;"" allowTransparency=""true""></iframe>"

        ElseIf IsCommentBoxType() Then

            Dim url As String = m_content("commentthisurl").ToString
            If m_content("commentthispage").ToString = "1" Then
                url = ""
            End If

            ' data-width is the object's design width; data-href is left empty in page mode for
            ' the script to fill.
            strOut = strOut & "<div class=""fb-comments"" data-href=""" & url & """ data-width=""" & m_objectwrp.w.ToString & """ data-numposts=""" & m_content("commentnumber").ToString & """ data-colorscheme=""light""></div>"

        End If


        ' ---------------

        fio.WriteString(strOut)

        fio.WriteString("</div>")
        Return True
    End Function

    ''' <summary>
    ''' Writes document-ready jQuery code. For a button or comment box in page mode, or with a blank
    ''' URL, it fills in the URL at load time; it then always adds the SDK loader.
    ''' </summary>
    Public Overrides Function ExportToDHTML(ByVal fio As KernFileIO.KernFileIO, ByVal userid As String, ByVal strBaseParam As String) As Boolean
        Dim code As String = ""
        Dim lang As String = "en_US"

        Dim page As CLMPage
        m_kernel.GetObjectFromName(m_kernel.GetPageObjectName, page)

        If page.WebResLang = "fr" Then
            lang = "fr_FR"
        ElseIf page.WebResLang = "de" Then
            lang = "de_DE"
        ElseIf page.WebResLang = "es" Then
            lang = "es_ES"
        ElseIf page.WebResLang = "nl" Then
            lang = "nl_NL"
        End If

        ' Fallback URL, used when the page is opened from a local file or the stored URL is blank.
        Dim url As String = "https://www.dalsatix.com"

        If IsLikeButtonType() Then

            ' No script is needed when a fixed, non-empty URL is chosen, because
            ' ExportHTMLLayoutObjectPre already put it in the iframe.
            If (m_content("likethispage").ToString = "0" And m_content("likethisurl").ToString = "") Or m_content("likethispage").ToString = "1" Then
                code = code & "$(document).ready(function(){"

                code = code & "var url = '" & url & "';"
                ' In page mode the URL becomes the browser's current address, unless the next
                ' check resets it for file: pages.
                If m_content("likethispage").ToString = "1" Then code = code & "url = location.href;"
                code = code & "if(location.protocol == ""file:"") url = '" & url & "';"
                ' Relies on the exported src containing "href=" with nothing after it, so the URL
                ' is encoded and inserted right after that text.
                code = code & "var src = $('#" & userid & " iframe').attr('src'); src = src.replace('href=', 'href='+encodeURIComponent(url)); $('#" & userid & " iframe').attr('src',src);"
                code = code & "});"

            End If

        ElseIf IsRecommendButtonType() Then

            If (m_content("recommendthispage").ToString = "0" And m_content("recommendthisurl").ToString = "") Or m_content("recommendthispage").ToString = "1" Then
                code = code & "$(document).ready(function(){"
                code = code & "var url = '" & url & "';"
                If m_content("recommendthispage").ToString = "1" Then code = code & "url = location.href;"
                code = code & "if(location.protocol == ""file:"") url = '" & url & "';"
                code = code & "var src = $('#" & userid & " iframe').attr('src'); src = src.replace('href=', 'href='+encodeURIComponent(url)); $('#" & userid & " iframe').attr('src',src);"
                code = code & "});"

            End If

        ElseIf IsLikeBoxType() Then

        ElseIf IsCommentBoxType() Then

            If (m_content("commentthispage").ToString = "0" And m_content("commentthisurl").ToString = "") Or m_content("commentthispage").ToString = "1" Then
                code = code & "$(document).ready(function(){"
                code = code & "var url = '" & url & "';"
                If m_content("commentthispage").ToString = "1" Then code = code & "url = location.href;"
                code = code & "if(location.protocol == ""file:"") url = '" & url & "';"
                ' The comment box has no iframe URL to patch, so the URL goes into the div's
                ' data-href attribute instead.
                code = code & "$('#" & userid & " .fb-comments').attr('data-href', url)"
                code = code & "});"

            End If

        End If

        ' The #fb-root check makes the SDK loader be added only once when several of these objects
        ' share a page. The loader also returns early if the facebook-jssdk script element already
        ' exists.
        code = code & "$(document).ready(function(){if($('#fb-root').length == 0){$(document.body).prepend('<div id=""fb-root""></div><style type=""text/css"">.fb_hide_iframes iframe{left: 0px;}</style><script>(function(d, s, id) {  var js, fjs = d.getElementsByTagName(s)[0];  if (d.getElementById(id)) return;  js = d.createElement(s); js.id = id;  js.src = ""https://connect.facebook.net/" & lang & "/sdk.js#xfbml=1&version=v2.0"";  fjs.parentNode.insertBefore(js, fjs);}(document, ""script"", ""facebook-jssdk""));</script>');}});"

        fio.WriteString(code)

        Return True
    End Function

    Public Overrides Function GetPresetName() As String
        Return m_ResMan.GetString("RES_ABRVNAME")
    End Function

    Public Overrides Function GetPropertyClass() As Object
        Return m_netcomclass
    End Function

    ''' <summary>
    ''' One tab is cached per object DLL name: it is created and initialised the first time, then
    ''' rebound to this object with Reset.
    ''' </summary>
    Public Overrides Sub ShowTabElement(ByVal tab As System.Windows.Forms.TabPage)
        Dim lTab As TabFacebook
        If Not m_tabelems.ContainsKey(m_objectwrp.dllname) Then
            lTab = New TabFacebook(Me, Me.m_objectwrp)
            lTab.BackColor = System.Drawing.Color.FromKnownColor(System.Drawing.KnownColor.Control)
            lTab.ForeColor = System.Drawing.Color.FromKnownColor(System.Drawing.KnownColor.WindowText)
            lTab.Init()
            m_tabelems.Add(m_objectwrp.dllname, lTab)
        Else
            lTab = CType(m_tabelems(m_objectwrp.dllname), LMFacebook.TabFacebook)
            lTab.Reset(Me, Me.m_objectwrp)
        End If

        tab.Controls.Add(lTab)
    End Sub

    Public Overrides Sub SetTabOptions(ByVal tab As Object)
        tab.Init(m_objectwrp, m_ResMan.GetString("RES_ABRVNAME"))
        tab.Visible = True
    End Sub

    Public Overrides Sub SetTabPosition(ByVal tab As Object)
        tab.InitTP(m_objectwrp, True, True, True, False, False, True, False, False, True)
        tab.Visible = True
    End Sub

    ''' <summary>
    ''' obj must be an OBJFacebook, or CType throws InvalidCastException. Only m_content is copied,
    ''' not the display box entries.
    ''' </summary>
    Public Overrides Sub CopyFrom(ByVal obj As KernelManageObject.CLMManageObject)
        Dim actualobj As OBJFacebook = CType(obj, OBJFacebook)

        ' The settings are cloned through their JSON text, so editing one object leaves the other as it was.
        m_content = JsonMapper.ToObject(JsonMapper.ToJson(actualobj.m_content))
        UpdateBmp()
    End Sub

    ''' <summary>
    ''' Paints the background fill (solid or gradient, from entries 1, 4 and 5) into a PNG next to
    ''' the current HTML file and returns its path. While m_socorder is empty nothing is drawn, and
    ''' the returned name is Nothing.
    ''' </summary>
    Public Function ExportDrawToFile(ByVal backtrans As Boolean, ByVal action As String) As String
        Dim SingleName As String
        Dim affFilename As String = "default"
        Dim SI As Bitmap
        Dim GRS As Graphics
        Dim GraphicsBrush As Brush
        Dim color1 As Color
        Dim color2 As Color
        Dim aa, rr, gg, bb, transparent As Integer
        Dim nWidth As Integer
        Dim nHeight As Integer

        nWidth = m_objectwrp.w
        nHeight = m_objectwrp.h

        If m_socorder.Count <> 0 Then

            ' The bitmap is 20 pixels larger than the preview size in each dimension, the same
            ' total as the 10px padding per side written by ExportCSSObject.
            SI = New Bitmap(m_width + 20, m_height + 20, PixelFormat.Format32bppArgb)

            SingleName = ExportCreateFilename(affFilename)

            GRS = Graphics.FromImage(SI)
            Dim alpha As Double
            m_kernel.FindColorInPalette(m_displayBox(1), alpha, rr, gg, bb, transparent, -1)
            ' The palette gives alpha as a fraction, so it is scaled to 0..255; for example 0.8
            ' becomes 204.
            aa = alpha * 255
            color1 = Color.FromArgb(aa, rr, gg, bb)

            m_kernel.FindColorInPalette(m_displayBox(4), alpha, rr, gg, bb, transparent, -1)
            aa = alpha * 255
            color2 = Color.FromArgb(aa, rr, gg, bb)

            GraphicsBrush = GetBrush(CInt(m_displayBox(5)), color1, color2, 0, 0, m_width + 20, m_height + 20)
            GRS.FillRectangle(GraphicsBrush, 0, 0, m_width + 20, m_height + 20)

            ' backtrans only changes the text rendering hint; no text is drawn before the save.
            If backtrans Then GRS.TextRenderingHint = Drawing.Text.TextRenderingHint.AntiAlias

            SI.Save(SingleName, ImageFormat.Png)
            GraphicsBrush.Dispose()
            GRS.Dispose()
            SI.Dispose()
        End If

        Return SingleName
    End Function

    ''' <summary>
    ''' Builds a brush for the given style: 0 solid, 1 to 4 linear gradients along the horizontal,
    ''' vertical, down-diagonal or up-diagonal of the frame, and 5 radial. Any other value returns
    ''' Nothing.
    ''' </summary>
    Private Function GetBrush(ByVal GradientStyle As Integer, ByVal col1 As Color, ByVal col2 As Color, ByVal frx As Integer, ByVal fry As Integer, ByVal frw As Integer, ByVal frh As Integer) As Brush
        Dim GraphicsBrush As Brush = Nothing
        Select Case GradientStyle
            Case 0 ' LFRADIENTMODEPLAIN 
                GraphicsBrush = New SolidBrush(col1)
            Case 1 ' LFRADIENTMODEHORZ 
                Dim LinearGradBrush As New Drawing2D.LinearGradientBrush(New Point(frx, fry), New Point(frx + frw, fry), col1, col2)
                LinearGradBrush.GammaCorrection = True

                GraphicsBrush = LinearGradBrush
            Case 2 ' LFRADIENTMODEVERITCAL 
                Dim LinearGradBrush As New Drawing2D.LinearGradientBrush(New Point(frx, fry), New Point(frx, fry + frh), col1, col2)
                LinearGradBrush.GammaCorrection = True

                GraphicsBrush = LinearGradBrush
            Case 3 ' LFRADIENTMODEDIAGDOWN 
                Dim LinearGradBrush As New Drawing2D.LinearGradientBrush(New Point(frx, fry), New Point(frx + frw, fry + frh), col1, col2)
                LinearGradBrush.GammaCorrection = True

                GraphicsBrush = LinearGradBrush
            Case 4 ' LFRADIENTMODEDIAGUP 
                Dim LinearGradBrush As New Drawing2D.LinearGradientBrush(New Point(frx, fry + frh), New Point(frx + frw, fry), col1, col2)
                LinearGradBrush.GammaCorrection = True

                GraphicsBrush = LinearGradBrush
            Case 5 ' LFRADIENTMODERADIAL 
                Dim gpath As New Drawing2D.GraphicsPath
                Dim rayon As Double

                ' The radius is half the frame diagonal, so the circle reaches the frame corners.
                ' For a 220x60 frame, the square root of 12100 + 900 is about 114.
                rayon = Math.Sqrt(frw * frw / 4 + frh * frh / 4)

                gpath.AddEllipse(New Rectangle(frx, fry, 2 * rayon, 2 * rayon))

                Dim pthGrBrush As New System.Drawing.Drawing2D.PathGradientBrush(gpath)
                pthGrBrush.CenterColor = col1
                Dim colors As Color() = {col2}
                pthGrBrush.SurroundColors = colors
                Dim pntCenter As PointF = pthGrBrush.CenterPoint
                ' The centre colour is placed at the middle of the circle, which starts at the
                ' frame's top-left corner.
                pntCenter.X = frx + rayon
                pntCenter.Y = fry + rayon
                pthGrBrush.CenterPoint = pntCenter

                ' Shifts the circle so its centre meets the frame centre: for 220x60 with radius
                ' 114, the shift is (110 - 114, 30 - 114) = (-4, -84).
                pntCenter.X = frw / 2 - rayon
                pntCenter.Y = frh / 2 - rayon
                pthGrBrush.TranslateTransform(pntCenter.X, pntCenter.Y)

                GraphicsBrush = pthGrBrush
        End Select

        Return GraphicsBrush
    End Function


    ''' <summary>
    ''' For example, "site\index.html" with object "obj1" and suffix "default" gives
    ''' "site\images\index_obj1default.png", with the system's path separator. The images folder is
    ''' created if needed.
    ''' </summary>
    Public Function ExportCreateFilename(ByVal suffix As String) As String
        Dim currentHTMLName As String = ""
        m_kernel.GetCurrentHTMLName(currentHTMLName)

        Dim fi As IO.FileInfo = New IO.FileInfo(currentHTMLName)
        IO.Directory.CreateDirectory(IO.Path.Combine(fi.DirectoryName, "images"))

        Return IO.Path.Combine(fi.DirectoryName, "images", fi.Name.Substring(0, fi.Name.Length - fi.Extension.Length) & "_" & Me.m_objectwrp.objectname & suffix & ".png")
    End Function


    ''' <summary>
    ''' Treats the colour as translucent when its alpha scaled to 0..255 is below 255, for example
    ''' alpha 0.8 giving 204. It then delegates to ExportDrawToFile.
    ''' </summary>
    Public Function Export2DImageToFile(ByVal color As String) As String
        Dim alpha As Double
        Dim transparent, rr, gg, bb As Integer
        m_kernel.FindColorInPalette(color, alpha, rr, gg, bb, transparent, -1)
        Dim c As Integer = alpha * 255
        Dim backtrans As Boolean = False
        If c < 255 Then backtrans = True
        Return ExportDrawToFile(backtrans, color)
    End Function


    ''' <summary>
    ''' The default size is whatever UpdateBmp last set on the wrapper.
    ''' </summary>
    Public Overrides Sub GetDefaultWH(ByRef w As Integer, ByRef h As Integer)
        w = m_objectwrp.w
        h = m_objectwrp.h
    End Sub


    Public Overrides Function WantLink() As Integer
        Return 0
    End Function


    Public Overrides Function WantDefaultMouseEvents() As Boolean
        Return False
    End Function


    Public Overrides Function WantDefaultVisualActions() As Boolean
        Return True
    End Function


    Public Overrides Function WantDefaultControlBarActions() As Boolean
        Return False
    End Function


    ''' <summary>
    ''' These setters write the "type" key that the Is...Type checks compare against; they assign no
    ''' result, so callers get False.
    ''' </summary>
    Public Function ChangeTypeToRecommendButton() As Boolean
        m_content("type") = FacebookRecommendButtonType
    End Function


    Public Function ChangeTypeToLikeButton() As Boolean
        m_content("type") = FacebookLikeButtonType
    End Function


    Public Function ChangeTypeToLikeBox() As Boolean
        m_content("type") = FacebookLikeBoxType
    End Function


    Public Function ChangeTypeToCommentBox() As Boolean
        m_content("type") = FacebookCommentBoxType
    End Function


    Public Function IsRecommendButtonType() As Boolean
        ' Each type check compares the stored "type" text with one constant, so exactly one check
        ' is true for a known type.
        Return m_content("type").ToString = FacebookRecommendButtonType
    End Function


    Public Function IsLikeButtonType() As Boolean
        Return m_content("type").ToString = FacebookLikeButtonType
    End Function


    Public Function IsLikeBoxType() As Boolean
        Return m_content("type").ToString = FacebookLikeBoxType
    End Function


    Public Function IsCommentBoxType() As Boolean
        Return m_content("type").ToString = FacebookCommentBoxType
    End Function


    Public Function IsLikeThisPage() As Boolean
        ' "1" means the exported plugin targets the page it is on rather than the stored URL.
        Return m_content("likethispage").ToString = "1"
    End Function


    Public Function IsRecommendThisPage() As Boolean
        Return m_content("recommendthispage").ToString = "1"
    End Function


    Public Function IsCommentThisPage() As Boolean
        Return m_content("commentthispage").ToString = "1"
    End Function


    ''' <summary>
    ''' These flags are stored as the strings "1" and "0", not as JSON booleans, because every
    ''' reader compares text.
    ''' </summary>
    Public Function ChangeLikeThisPage(ByVal val As Boolean) As Boolean
        If val = True Then
            m_content("likethispage") = "1"
        Else
            m_content("likethispage") = "0"
        End If
    End Function


    Public Function ChangeRecommendThisPage(ByVal val As Boolean) As Boolean
        If val = True Then
            m_content("recommendthispage") = "1"
        Else
            m_content("recommendthispage") = "0"
        End If
    End Function


    Public Function ChangeCommentThisPage(ByVal val As Boolean) As Boolean
        If val = True Then
            m_content("commentthispage") = "1"
        Else
            m_content("commentthispage") = "0"
        End If
    End Function
End Class
