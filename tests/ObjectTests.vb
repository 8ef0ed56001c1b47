Imports LMHypKernelWrp11
Imports LMWebCreatorCommon
Imports LMWebCreatorKernelRes11

''' <summary>
''' Each test gets a new instance, hence a new temporary folder. The shared kernel is reset by the
''' base constructor.
''' </summary>
Public Class ObjectTests
    Inherits HostTestBase

    <Fact>
    Public Sub InitSetsDefaultsAndSaveLoadKeepsThem()
        Dim obj As OBJFacebook = NewObject()
        Assert.True(obj.IsLikeButtonType())
        Assert.Equal("standard", obj.m_content("likebuttontype").ToString())
        Assert.Equal("5", obj.m_content("commentnumber").ToString())
        Assert.Equal("https://www.dalsatix.com", obj.m_content("likethisurl").ToString())
        Assert.True(obj.IsLikeThisPage())

        Dim saved As String = Written(Sub(fio) obj.Save(fio))
        Dim other As OBJFacebook = NewObject("facebook2")
        ' Changing the second object's type first shows that Load replaces every setting rather
        ' than merging.
        other.ChangeTypeToCommentBox()
        Assert.True(LoadText(other, saved))
        ' Re-serialising the loaded content gives the exact saved text, so Save writes only the
        ' JSON of m_content.
        Assert.Equal(saved, LitJson.JsonMapper.ToJson(other.m_content))
    End Sub

    <Fact>
    Public Sub LoadRebuildsThePreviewAndRefusesTextThatIsNotJson()
        Dim source As OBJFacebook = NewObject("source")
        source.ChangeTypeToCommentBox()
        Dim obj As OBJFacebook = NewObject()
        Assert.True(LoadText(obj, Written(Sub(fio) source.Save(fio))))
        ' Load rebuilds the preview: a comment box is 400 + 100 wide plus the 10 added to every
        ' preview, so 510.
        Assert.Equal(400 + 100 + 10, obj.m_objectwrp.w)

        ' Text that isn't JSON and an empty file both return False. The comment-box settings
        ' loaded just before stay.
        Assert.False(LoadText(obj, "not json {"))
        Assert.False(LoadText(obj, ""))
        Assert.True(obj.IsCommentBoxType())
    End Sub

    <Fact>
    Public Sub PreviewSizeFollowsTypeLayoutShareAndBorder()
        Dim obj As OBJFacebook = NewObject()
        Assert.Equal("facebook_like_share_standard", obj.GetImageName())
        ' The default like, share and standard picture is 285 by 35, and the preview adds 10 to
        ' each side length: 295 by 45.
        Assert.Equal(New Size(285 + 10, 35 + 10), New Size(obj.m_objectwrp.w, obj.m_objectwrp.h))

        obj.m_content("likebuttonshare") = "0"
        obj.m_content("likebuttontype") = "box_count"
        obj.UpdateBmp()
        ' With share off, box_count uses a 55 by 65 picture, giving 65 by 75.
        Assert.Equal(New Size(55 + 10, 65 + 10), New Size(obj.m_objectwrp.w, obj.m_objectwrp.h))

        obj.ChangeTypeToRecommendButton()
        obj.m_content("recommendbuttontype") = "button"
        ' Entry 3 is the border width, as the CSS test shows. A 2-pixel border adds 2 on each
        ' side, so 140 + 4 + 10 = 154.
        obj.m_displayBox(3) = "2"
        obj.UpdateBmp()
        Assert.Equal("facebook_recommend_share_button", obj.GetImageName())
        Assert.Equal(New Size(140 + 4 + 10, 20 + 4 + 10), New Size(obj.m_objectwrp.w, obj.m_objectwrp.h))

        obj.ChangeTypeToCommentBox()
        obj.UpdateBmp()
        ' The border of 2 carries over to the comment box: 400 + 100 + 14 by 160 + 14.
        Assert.Equal(New Size(400 + 100 + 14, 160 + 14), New Size(obj.m_objectwrp.w, obj.m_objectwrp.h))
    End Sub

    <Fact>
    Public Sub FrenchAddsASuffixAndAMissingPictureFallsBackToImageDraw()
        Kernel.ApplicationLanguage = "fr-FR"
        Dim obj As OBJFacebook = NewObject()
        ' Only some languages add a suffix. fr-FR gives "_fr", while de-DE gives none, yet the
        ' French picture keeps the 285 width.
        Assert.Equal("facebook_like_share_standard_fr", obj.GetImageName())
        Assert.Equal(285, obj.m_bmpDraw.Width)
        Kernel.ApplicationLanguage = "de-DE"
        Assert.Equal("facebook_like_share_standard", obj.GetImageName())

        obj.m_content("likebuttontype") = "unknown"
        obj.UpdateBmp()
        ' With no picture for an unknown type, the preview falls back to a drawn 100 by 30 image.
        Assert.Equal(New Size(100, 30), obj.m_bmpDraw.Size)
    End Sub

    <Fact>
    Public Sub FullWidthKeepsTheAspectRatioAndMobileStartsFullWidth()
        Dim obj As OBJFacebook = NewObject()
        obj.m_objectwrp.IsFullWidth = True
        obj.m_objectwrp.w = 590
        obj.UpdateBmp()
        ' Full width keeps the 295 by 45 ratio: doubling the width to 590 doubles the height to
        ' 90.
        Assert.Equal(90, obj.m_objectwrp.h)

        CoreCtx.IsMobile = True
        ' The mobile flag is shared, so it is reset in Finally; otherwise later objects would also
        ' start full width.
        Try
            Assert.True(NewObject("mobile").m_objectwrp.IsFullWidth)
        Finally
            CoreCtx.IsMobile = False
        End Try
        Assert.False(NewObject("desktop").m_objectwrp.IsFullWidth)
    End Sub

    <Fact>
    Public Sub DrawPaintsButtonsAtTheirSizeAndStretchesTheCommentsBox()
        Dim obj As OBJFacebook = NewObject()
        Using frame As New Bitmap(600, 200), g As Graphics = Graphics.FromImage(frame)
            obj.Draw(g, 0, 0, 600, 200)
            ' A button is drawn at its own size, so (280, 30) lies inside the picture and (590,
            ' 190) lies outside it.
            Assert.Equal(Placeholder, frame.GetPixel(280, 30).ToArgb())
            Assert.NotEqual(Placeholder, frame.GetPixel(590, 190).ToArgb())
            obj.ChangeTypeToCommentBox()
            obj.UpdateBmp()
            obj.Draw(g, 0, 0, 600, 200)
            ' The comment box is stretched to the whole 600 by 200 frame, so the far corner is now
            ' covered.
            Assert.Equal(Placeholder, frame.GetPixel(590, 190).ToArgb())
        End Using
        Using thumb As New Bitmap(40, 40), g As Graphics = Graphics.FromImage(thumb)
            obj.DrawThumbnail(g, 20, 20)
            ' The thumbnail fills only the 20 by 20 asked for. Pixels beyond it keep the new
            ' bitmap's zero alpha.
            Assert.Equal(Placeholder, thumb.GetPixel(19, 19).ToArgb())
            Assert.Equal(0, thumb.GetPixel(30, 30).A)
        End Using
    End Sub

    <Fact>
    Public Sub HtmlExportWritesEachWidgetWithThePageLocale()
        Dim obj As OBJFacebook = NewObject()
        Dim tab As Integer
        Dim html As Func(Of String) = Function() Written(Sub(fio) obj.ExportHTMLLayoutObjectPre(fio, "", "", "", "fb1", tab))
        ' Each pair is a page language and its expected locale; "it" has no mapping and gets
        ' en_US.
        For Each pair In {"fr fr_FR", "de de_DE", "es es_ES", "nl nl_NL", "it en_US"}
            Kernel.Page.WebResLang = pair.Split(" "c)(0)
            Assert.Contains("locale=" & pair.Split(" "c)(1) & "&amp;", html())
        Next
        Assert.StartsWith("<div id='fb1'><iframe src=""https://www.facebook.com/plugins/like.php?", html())
        ' With "this page" on, href is left empty for the script to fill at load time.
        Assert.Contains("&amp;href=&amp;width&amp;layout=standard&amp;action=like&amp;show_faces=false&amp;share=true""", html())
        obj.ChangeLikeThisPage(False)
        obj.m_content("likebuttonshare") = "0"
        Assert.Contains("href=https%3A%2F%2Fwww.dalsatix.com&amp;width&amp;layout=standard&amp;action=like&amp;show_faces=false&amp;share=false""", html())
        ' A URL with its own query string stays one parameter.
        obj.m_content("likethisurl") = "https://example.org/shop?item=42&color=red"
        ' The URL is percent-encoded, so its own & and = cannot split the iframe's query.
        Assert.Contains("&amp;href=https%3A%2F%2Fexample.org%2Fshop%3Fitem%3D42%26color%3Dred&amp;width", html())

        obj.ChangeTypeToRecommendButton()
        obj.ChangeRecommendThisPage(False)
        obj.m_content("recommendthisurl") = "https://example.org/?a=1&b=2"
        obj.m_content("recommendbuttontype") = "box_count"
        obj.m_content("recommendbuttonfriendface") = "1"
        ' Friend faces "1" gives show_faces=true, and the recommend layout and action replace the
        ' like ones.
        Assert.Contains("href=https%3A%2F%2Fexample.org%2F%3Fa%3D1%26b%3D2&amp;width&amp;layout=box_count&amp;action=recommend&amp;show_faces=true&amp;share=true""", html())

        obj.ChangeTypeToCommentBox()
        obj.UpdateBmp()
        obj.m_content("commentnumber") = "12"
        ' data-width 510 is the preview width after UpdateBmp. data-href stays empty while the
        ' comment box follows the page.
        Assert.Equal("<div id='fb1'><div class=""fb-comments"" data-href="""" data-width=""510"" data-numposts=""12"" data-colorscheme=""light""></div></div>", html())
        obj.ChangeCommentThisPage(False)
        Assert.Contains("data-href=""https://www.dalsatix.com""", html())
    End Sub

    <Fact>
    Public Sub ScriptPutsThePageAddressInOnlyWhenNoUrlIsGiven()
        Dim obj As OBJFacebook = NewObject()
        Dim script As Func(Of String) = Function() Written(Sub(fio) obj.ExportToDHTML(fio, "fb1", ""))
        Const Loader As String = "connect.facebook.net/en_US/sdk.js"
        ' On "this page", the script reads location.href and puts it, encoded, after href= in the
        ' iframe source.
        Assert.Contains("url = location.href;", script())
        Assert.Contains("src = src.replace('href=', 'href='+encodeURIComponent(url)); $('#fb1 iframe').attr('src',src);", script())
        Assert.Contains(Loader, script())

        obj.ChangeLikeThisPage(False)
        Assert.DoesNotContain("$(document).ready(function(){var url", script())
        obj.m_content("likethisurl") = ""
        ' With "this page" off but no URL, the script falls back to a fixed address in its own url
        ' variable.
        Assert.Contains("var url = 'https://www.dalsatix.com';if(location.protocol", script())

        obj.ChangeTypeToRecommendButton()
        Assert.Contains("url = location.href;", script())
        Assert.Contains("'href='+encodeURIComponent(url)", script())
        obj.ChangeRecommendThisPage(False)
        Assert.DoesNotContain("var url", script())

        obj.ChangeTypeToCommentBox()
        ' For comments, the page address goes into data-href instead of an iframe source.
        Assert.Contains("$('#fb1 .fb-comments').attr('data-href', url)", script())
        obj.ChangeCommentThisPage(False)
        Kernel.Page.WebResLang = "nl"
        ' With its own URL, the script starts by adding the SDK root only when the page lacks one.
        ' The loader follows the page language, nl giving nl_NL.
        Assert.StartsWith("$(document).ready(function(){if($('#fb-root').length == 0)", script())
        Assert.Contains("connect.facebook.net/nl_NL/sdk.js", script())
    End Sub

    <Fact>
    Public Sub CssExportWritesTheHostRuleThenTheObjectRule()
        Dim obj As OBJFacebook = NewObject()
        Dim css As Func(Of String) = Function() Written(Sub(fio) obj.ExportCSSObject(fio, "", "", "fb1", 4, True, 10, 20, 295, 45))
        Dim lines() As String = css().Split({vbCrLf}, StringSplitOptions.RemoveEmptyEntries)
        Assert.Equal("#fb1 { position:absolute; left:10px; top:20px; width:295px; height:45px; z-index:4; visibility:visible; }", lines(0))
        ' With m_socorder empty, the background URL is blank and no images folder is made.
        Assert.Equal("#fb1 { background:url( );background-repeat:no-repeat; padding: 10px; width: 295px; height:45px;overflow: hidden; }", lines(1))
        Assert.Equal("#fb1 iframe { height: 100% !important; width: 100% !important; } ", lines(2))
        Assert.Equal("#fb1 > .fb-comments > span { height: 100% !important; width: 100% !important; } ", lines(4))
        Assert.False(IO.Directory.Exists(IO.Path.Combine(Folder, "images")))

        obj.m_displayBox(3) = "3"
        ' A border of 3 adds its width and the colour rgb(59,89,152), the kernel palette's second
        ' entry.
        Assert.Contains("height:45px;border:solid 3px; border-color:rgb( 59,89,152) ;overflow", css())
    End Sub

    <Fact>
    Public Sub CssBackgroundImageIsWrittenOnlyWhenSocorderHasEntries()
        Dim obj As OBJFacebook = NewObject()
        obj.m_socorder.Add("facebook")
        obj.m_displayBox(5) = "1"
        obj.m_displayBox(4) = "GlobalColor2"
        ' One m_socorder entry makes the CSS write a PNG under images/, named from the page and
        ' the object name facebook1, not the "fb1" id. Its path is relative to index.html.
        Assert.Contains("{ background:url( images/index_facebook1default.png);", Written(Sub(fio) obj.ExportCSSObject(fio, "", "", "fb1", 1, True, 0, 0, 295, 45)))
        Using png As New Bitmap(IO.Path.Combine(Folder, "images", "index_facebook1default.png"))
            ' The PNG adds 20 to each side of the 285 by 35 picture, giving 305 by 55.
            Assert.Equal(New Size(285 + 20, 35 + 20), png.Size)
            Assert.Equal(Color.FromArgb(204, 255, 255, 255), png.GetPixel(0, 20))
            ' Column 304 is the last one; its colour is compared with alpha ignored, against
            ' GlobalColor2 from the palette.
            Assert.Equal(Color.FromArgb(59, 89, 152), Color.FromArgb(255, png.GetPixel(304, 20)))
        End Using
    End Sub

    <Fact>
    Public Sub CopyTakesTheSettingsAndPreviewAndStaysApart()
        Dim source As OBJFacebook = NewObject("source")
        source.ChangeTypeToCommentBox()
        Dim copy As OBJFacebook = NewObject()
        copy.CopyFrom(source)
        Assert.True(copy.IsCommentBoxType())
        ' The copy takes the preview size too: 510, as computed for a comment box.
        Assert.Equal(510, copy.m_objectwrp.w)
        copy.ChangeTypeToLikeButton()
        ' Changing the copy's type leaves the source a comment box, so the two do not share
        ' settings.
        Assert.True(source.IsCommentBoxType())
    End Sub

    <Fact>
    Public Sub AnswersTheHostsQuestions()
        Dim obj As OBJFacebook = NewObject()
        Assert.Equal("Facebook", obj.GetPresetName())
        Assert.Equal("FACEBOOK {", obj.SetPageMarkerTag())
        Assert.Equal("facebook1", obj.ObjectName)
        ' Before Init there is no wrapper, and ObjectName gives "" instead of failing.
        Assert.Equal("", New OBJFacebook().ObjectName)
        Dim w, h As Integer
        obj.GetDefaultWH(w, h)
        Assert.Equal(New Size(295, 45), New Size(w, h))
        Dim flags(5) As Boolean
        obj.GetAnchorFlags(flags(0), flags(1), flags(2), flags(3), flags(4), flags(5))
        ' In order: move, force proportional, left, top, right, bottom.
        Assert.Equal({True, False, True, True, True, True}, flags)
        Assert.Equal(0, obj.WantLink())
        Assert.False(obj.WantDefaultMouseEvents())
        Assert.True(obj.WantDefaultVisualActions())
        Assert.False(obj.WantDefaultControlBarActions())
        Assert.IsType(Of SocialPropertyClass)(obj.GetPropertyClass())

        Dim general As New LMTabGeneral()
        obj.SetTabOptions(general)
        Assert.Equal("Facebook", general.NameLabel.Text)
        obj.SetTabPosition(general)
        Assert.Same(obj.m_objectwrp, general.TabObject)
        ' These are the nine flags SetTabPosition hands the general tab through InitTP.
        Assert.Equal({True, True, True, False, False, True, False, False, True}, general.PositionFlags)
    End Sub
End Class
