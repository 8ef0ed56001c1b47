Imports LitJson

''' <summary>The options tab as the host opens it: ShowTabElement into a TabPage of a shown window.</summary>
Public Class TabTests
    Inherits HostTestBase
    Implements IDisposable

    ''' <summary>
    ''' Each xUnit test gets a fresh instance, so every test starts with its own window and page,
    ''' and Dispose runs after it.
    ''' </summary>
    Private ReadOnly m_window As New Form()
    Private ReadOnly m_page As New TabPage()

    ''' <summary>
    ''' Puts the page inside a docked TabControl on a form, the same nesting the host gives the
    ''' options tab.
    ''' </summary>
    Public Sub New()
        Dim tabs As New TabControl With {.Dock = DockStyle.Fill}
        tabs.TabPages.Add(m_page)
        m_window.Controls.Add(tabs)
        ' The window must be shown: a control on a hidden form reports Visible as False, and
        ' Select cannot give focus to it. The group visibility checks and the leave-to-commit
        ' checks below both depend on this.
        m_window.Show()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        ' The tab is kept by the host for the next object, so it leaves with the page, not the window.
        m_page.Controls.Clear()
        ' Disposing the window also disposes the tab control and the page. The detached options
        ' tab is not disposed with them.
        m_window.Dispose()
    End Sub

    ''' <summary>
    ''' Clearing first makes Controls(0) the tab that ShowTabElement just added. The implicit
    ''' narrowing to TabFacebook throws InvalidCastException if that first control is anything else.
    ''' </summary>
    Private Function Open(ByVal obj As OBJFacebook) As TabFacebook
        m_page.Controls.Clear()
        obj.ShowTabElement(m_page)
        Return m_page.Controls(0)
    End Function

    ''' <summary>Runs one edit and checks that it pushed exactly one undo step for the object.</summary>
    Private Sub Edit(ByVal obj As OBJFacebook, ByVal action As Action)
        ' Only pushes made by the action are counted. The Equal compares the whole sequence, so no
        ' push, two pushes, or a push for another wrapper all fail.
        Kernel.UndoPushed.Clear()
        action()
        Assert.Equal({obj.m_objectwrp}, Kernel.UndoPushed)
    End Sub

    <Fact>
    Public Sub OpensShowingTheSettingsAndChangesNothing()
        ' The settings are set on the object directly, before any tab exists.
        Dim obj As OBJFacebook = NewObject()
        obj.ChangeTypeToCommentBox()
        obj.ChangeCommentThisPage(False)
        obj.m_content("commentnumber") = "7"
        Dim before As String = JsonMapper.ToJson(obj.m_content)
        Dim tab As TabFacebook = Open(obj)
        Assert.Equal({False, False, True}, {tab.LikeButtonSel.Checked, tab.RecommendButtonSel.Checked, tab.CommentBoxSel.Checked})
        Assert.Equal({False, False, True}, {tab.GroupLikeButton.Visible, tab.GroupRecommendButton.Visible, tab.GroupCommentBox.Visible})
        Assert.False(tab.FacebookCommentBoxChk.Checked)
        Assert.True(tab.FacebookCommentBoxTxt.Enabled)
        ' NumericUpDown.Value is a Decimal, so the stored string "7" is compared as 7D.
        Assert.Equal(7D, tab.FacebookCommentNumberTxt.Value)
        Assert.Equal("Standard", tab.FacebookLikeBtnTypeCombo.Text)
        Assert.Empty(Kernel.UndoPushed)
        Assert.Equal(before, JsonMapper.ToJson(obj.m_content))
    End Sub

    <Fact>
    Public Sub TypeRadiosChangeTheTypeShowItsGroupAndResize()
        Dim obj As OBJFacebook = NewObject()
        Dim tab As TabFacebook = Open(obj)
        ' Setting Checked runs the same change handler as a click. The widths traced here are 330
        ' for recommend, 510 for comment box and 295 for like.
        tab.RecommendButtonSel.Checked = True
        Assert.True(obj.IsRecommendButtonType())
        Assert.Equal({False, True, False}, {tab.GroupLikeButton.Visible, tab.GroupRecommendButton.Visible, tab.GroupCommentBox.Visible})
        Assert.Equal(330, obj.m_objectwrp.w)
        Assert.Contains("facebook1", Kernel.SizeChanges)

        tab.CommentBoxSel.Checked = True
        Assert.True(obj.IsCommentBoxType())
        Assert.True(tab.GroupCommentBox.Visible)
        Assert.Equal(510, obj.m_objectwrp.w)

        tab.LikeButtonSel.Checked = True
        Assert.True(obj.IsLikeButtonType())
        Assert.Equal({True, False, False}, {tab.GroupLikeButton.Visible, tab.GroupRecommendButton.Visible, tab.GroupCommentBox.Visible})
        Assert.Equal(295, obj.m_objectwrp.w)
    End Sub

    <Fact>
    Public Sub ThisPageBoxesSwitchTheirUrlBoxOffAndOn()
        Dim obj As OBJFacebook = NewObject()
        Dim tab As TabFacebook = Open(obj)
        ' Each tuple holds a "this page" checkbox, the URL box it governs, and its content key.
        ' Unchecking enables the URL box and stores "0"; checking disables it and stores "1".
        ' Every toggle must push exactly one undo step.
        For Each pair In {Tuple.Create(tab.FacebookLikeBtnChk, tab.FacebookLikeBtnTxt, "likethispage"),
                          Tuple.Create(tab.RecommendThisPageCheckbox, tab.RecommendURLTextBox, "recommendthispage"),
                          Tuple.Create(tab.FacebookCommentBoxChk, tab.FacebookCommentBoxTxt, "commentthispage")}
            Edit(obj, Sub() pair.Item1.Checked = False)
            Assert.True(pair.Item2.Enabled)
            Assert.Equal("0", obj.m_content(pair.Item3).ToString())
            Edit(obj, Sub() pair.Item1.Checked = True)
            Assert.False(pair.Item2.Enabled)
            Assert.Equal("1", obj.m_content(pair.Item3).ToString())
        Next
    End Sub

    <Fact>
    Public Sub UrlBoxesStoreTheirTextWhenLeft()
        Dim obj As OBJFacebook = NewObject()
        Dim tab As TabFacebook = Open(obj)
        For Each box In {Tuple.Create(tab.LikeButtonSel, tab.FacebookLikeBtnChk, tab.FacebookLikeBtnTxt, "likethisurl"),
                         Tuple.Create(tab.RecommendButtonSel, tab.RecommendThisPageCheckbox, tab.RecommendURLTextBox, "recommendthisurl"),
                         Tuple.Create(tab.CommentBoxSel, tab.FacebookCommentBoxChk, tab.FacebookCommentBoxTxt, "commentthisurl")}
            ' The type radio shows the group, so its URL box can take focus. Unchecking the "this
            ' page" box enables that URL box.
            box.Item1.Checked = True
            box.Item2.Checked = False
            box.Item3.Select()
            box.Item3.Text = "https://example.org/" & box.Item4
            ' Typing alone stores nothing, and the key still holds its prior value.
            Assert.Equal("https://www.dalsatix.com", obj.m_content(box.Item4).ToString())
            ' Moving focus to the radio makes the URL box lose focus. That commits the text and
            ' pushes one undo step.
            Edit(obj, Sub() box.Item1.Select())
            Assert.Equal("https://example.org/" & box.Item4, obj.m_content(box.Item4).ToString())
        Next
    End Sub

    <Fact>
    Public Sub LayoutListsAndShareBoxesStoreTheChoiceAndResize()
        Dim obj As OBJFacebook = NewObject()
        Dim tab As TabFacebook = Open(obj)
        ' Index 2 stores "button_count" and sets the width to 145 + 10. Turning share off then
        ' gives 90 + 10.
        Edit(obj, Sub() tab.FacebookLikeBtnTypeCombo.SelectedIndex = 2)
        Assert.Equal("button_count", obj.m_content("likebuttontype").ToString())
        Assert.Equal(145 + 10, obj.m_objectwrp.w)
        Edit(obj, Sub() tab.FacebookLikeBtnShareChk.Checked = False)
        Assert.Equal("0", obj.m_content("likebuttonshare").ToString())
        Assert.Equal(90 + 10, obj.m_objectwrp.w)

        Edit(obj, Sub() tab.RecommendTypeComboBox.SelectedIndex = 3)
        Assert.Equal("button", obj.m_content("recommendbuttontype").ToString())
        Edit(obj, Sub() tab.RecommendTypeComboBox.SelectedIndex = 1)
        Assert.Equal("box_count", obj.m_content("recommendbuttontype").ToString())
        Edit(obj, Sub() tab.RecommendShareButtonCheckBox.Checked = False)
        Assert.Equal("0", obj.m_content("recommendbuttonshare").ToString())
        ' The five edits above each record one size change.
        Assert.Equal(5, Kernel.SizeChanges.Count)
    End Sub

    <Fact>
    Public Sub FriendsFacesAndNumberOfCommentsStoreTheChoice()
        Dim obj As OBJFacebook = NewObject()
        Dim tab As TabFacebook = Open(obj)
        Edit(obj, Sub() tab.RecommendShowFriendsFacesCheckBox.Checked = True)
        Assert.Equal("1", obj.m_content("recommendbuttonfriendface").ToString())
        ' The Decimal 10 is stored as the string "10".
        Edit(obj, Sub() tab.FacebookCommentNumberTxt.Value = 10)
        Assert.Equal("10", obj.m_content("commentnumber").ToString())
    End Sub

    <Fact>
    Public Sub ASecondObjectGetsTheSameTabShowingItsOwnSettings()
        Dim first As OBJFacebook = NewObject("first"), second As OBJFacebook = NewObject("second")
        second.ChangeTypeToRecommendButton()
        second.ChangeRecommendThisPage(False)
        Dim tab As TabFacebook = Open(first)
        ' The host reuses one tab instance. Opening it for the second object reloads that object's
        ' settings without pushing undo.
        Assert.Same(tab, Open(second))
        Assert.True(tab.RecommendButtonSel.Checked)
        Assert.True(tab.RecommendURLTextBox.Enabled)
        Assert.Empty(Kernel.UndoPushed)

        ' The edit goes only to the object the tab was last opened for, so the first object keeps
        ' "standard".
        Edit(second, Sub() tab.FacebookLikeBtnTypeCombo.SelectedIndex = 3)
        Assert.Equal("button", second.m_content("likebuttontype").ToString())
        Assert.Equal("standard", first.m_content("likebuttontype").ToString())
    End Sub
End Class
