' Edits one social-plugin object through a user control, moving values between an OBJFacebook
' instance, mostly its m_content dictionary, and the check boxes, radio buttons, combo boxes, text
' boxes and numeric box on the control. Init fills the controls once and only then sets
' m_blnInitDone, and every change handler returns early until that flag is set. That keeps the
' events raised by the filling itself from pushing undo steps or rewriting the object. An accepted
' change first records an undo step through the kernel and then writes the new value. Most
' handlers then call UpdateObject, which hands displayBox and socorder back to the object, redraws
' its bitmap and reports a size change to the kernel.
Imports LMHypKernelWrp11
Imports LMWebCreatorKernelRes11
Imports LMUtilRes11
Imports System.Resources
Imports LitJson

Public Class TabFacebook : Inherits System.Windows.Forms.UserControl

    ''' <summary>
    ''' Shared with m_facebook.m_socorder by reference: getSocialObjects takes the object's list and
    ''' setSocialObjects assigns it back.
    ''' </summary>
    Public socorder As ArrayList
    ''' <summary>
    ''' Four slots, of which only slot 0 is read or written here, kept in step with displaycbo's
    ''' selected item.
    ''' </summary>
    Public displayBox() As String
    ''' <summary>
    ''' When True, validateAddGroup asks the user to confirm before grouping is allowed.
    ''' </summary>
    Public isSolo As Boolean
    Public socialObject As ArrayList
    Public orientation As Boolean
    Dim actirads As ArrayList

    Public m_objwrp As CLMObject
    Public m_facebook As OBJFacebook
    Public m_kernel As CLMKernel
    ''' <summary>
    ''' The application language is split at the dash: lang keeps the first part and slang the
    ''' second, so "en-US" gives "en" and "US".
    ''' </summary>
    Public lang, slang As String
    ''' <summary>
    ''' Gate for every event handler: False while controls are being filled from the object, True
    ''' once Init has finished.
    ''' </summary>
    Dim m_blnInitDone As Boolean = False
    ''' <summary>
    ''' String resources "LMFacebook.strings" from this control's assembly, used for the layout
    ''' combo items.
    ''' </summary>
    Private ResMan As ResourceManager = New ResourceManager("LMFacebook.strings", Me.GetType().Assembly)

    Public Sub New(ByVal objmanage As OBJFacebook, ByVal obj As CLMObject)
        Dim stringlang() As String
        m_facebook = objmanage
        m_objwrp = obj
        ' The kernel comes from the wrapped object, so obj must be set before any kernel call
        ' below.
        m_objwrp.GetKernel(m_kernel)
        m_kernel.GetAppliactionLanguage(lang)
        stringlang = lang.Split("-"c)
        lang = stringlang(0)
        slang = stringlang(1)

        socorder = New ArrayList()
        InitializeComponent()
        isSolo = False
        socialObject = New ArrayList()
        displayBox = New String() {"", "", "", ""}
        orientation = True
        ' Runs after InitializeComponent so the designer-created controls exist when the kernel
        ' initializes them.
        VBHelpers.LMInitControls(Me.Controls, m_kernel)
        actirads = New ArrayList()
    End Sub

    ''' <summary>
    ''' Calling it again does nothing until Reset clears the flag.
    ''' </summary>
    Public Sub Init()
        If Me.m_blnInitDone Then
            Return
        End If
        Me.fillSocialBox()
        Me.getSocialObjects()
        ' Set last so the CheckedChanged and SelectedIndexChanged events fired while filling are
        ' ignored.
        Me.m_blnInitDone = True
    End Sub

    ''' <summary>
    ''' Clears the gate first so Init refills every control from the new object instead of returning
    ''' early.
    ''' </summary>
    Public Sub Reset(ByVal objmanage As OBJFacebook, ByVal obj As CLMObject)
        Me.m_blnInitDone = False
        Me.m_facebook = objmanage
        Me.m_objwrp = obj
        Me.Init()
    End Sub

#Region "digest"
    ''' <summary>
    ''' The combo items are filled before EnsureLikeBtnComboBox selects an index, because a
    ''' SelectedIndex needs the items to exist; group visibility is set last from the same type
    ''' queries.
    ''' </summary>
    Private Sub fillSocialBox()
        Me.LikeButtonSel.Checked = m_facebook.IsLikeButtonType()
        Me.RecommendButtonSel.Checked = m_facebook.IsRecommendButtonType()
        Me.CommentBoxSel.Checked = Me.m_facebook.IsCommentBoxType()
        Me.EnsureCheckboxText()
        Me.FillLikeBtnComboBox()
        Me.EnsureLikeBtnComboBox()
        Me.EnsureCommentNumber()
        Me.EnsureCorrectTab()
    End Sub

    Private Sub EnsureCommentNumber()
        ' commentnumber is stored as a string and parsed to Decimal here; a value outside the
        ' numeric box's Minimum and Maximum makes the assignment throw.
        Me.FacebookCommentNumberTxt.Value = Decimal.Parse(Me.m_facebook.m_content("commentnumber").ToString())
    End Sub

    ''' <summary>
    ''' Item order sets the index mapping used by EnsureLikeBtnComboBox and both
    ''' SelectedIndexChanged handlers: 0 standard, 1 box count, 2 button count, 3 button. Clearing
    ''' first avoids duplicate items when Reset refills.
    ''' </summary>
    Private Sub FillLikeBtnComboBox()
        'likebutton layout combobox
        Me.FacebookLikeBtnTypeCombo.Items.Clear()
        Me.FacebookLikeBtnTypeCombo.Items.Add(Me.ResMan.GetString("RES_LIKE_LAYOUT_STANDARD"))
        Me.FacebookLikeBtnTypeCombo.Items.Add(Me.ResMan.GetString("RES_LIKE_LAYOUT_BOX_COUNT"))
        Me.FacebookLikeBtnTypeCombo.Items.Add(Me.ResMan.GetString("RES_LIKE_LAYOUT_BUTTON_COUNT"))
        Me.FacebookLikeBtnTypeCombo.Items.Add(Me.ResMan.GetString("RES_LIKE_LAYOUT_BUTTON"))

        'recommendbutton layout combobox
        Me.RecommendTypeComboBox.Items.Clear()
        Me.RecommendTypeComboBox.Items.Add(Me.ResMan.GetString("RES_LIKE_LAYOUT_STANDARD"))
        Me.RecommendTypeComboBox.Items.Add(Me.ResMan.GetString("RES_LIKE_LAYOUT_BOX_COUNT"))
        Me.RecommendTypeComboBox.Items.Add(Me.ResMan.GetString("RES_LIKE_LAYOUT_BUTTON_COUNT"))
        Me.RecommendTypeComboBox.Items.Add(Me.ResMan.GetString("RES_LIKE_LAYOUT_BUTTON"))
    End Sub

    Private Sub EnsureLikeBtnComboBox()
        'likebutton layout
        Dim LikeButtonLayoutString As String = Me.m_facebook.m_content("likebuttontype").ToString()
        ' A stored layout that matches none of the four constants leaves the current selection
        ' unchanged.
        Select Case LikeButtonLayoutString
            Case OBJFacebook.FacebookLikeButtonTypeStandard
                Me.FacebookLikeBtnTypeCombo.SelectedIndex = 0
            Case OBJFacebook.FacebookLikeButtonTypeBoxCount
                Me.FacebookLikeBtnTypeCombo.SelectedIndex = 1
            Case OBJFacebook.FacebookLikeButtonTypeButtonCount
                Me.FacebookLikeBtnTypeCombo.SelectedIndex = 2
            Case OBJFacebook.FacebookLikeButtonTypeButton
                Me.FacebookLikeBtnTypeCombo.SelectedIndex = 3
        End Select

        'recommendbutton layout
        Dim recommendButtonType As String = Me.m_facebook.m_content("recommendbuttontype").ToString()
        Select Case recommendButtonType
            Case OBJFacebook.FacebookLikeButtonTypeStandard
                Me.RecommendTypeComboBox.SelectedIndex = 0
            Case OBJFacebook.FacebookLikeButtonTypeBoxCount
                Me.RecommendTypeComboBox.SelectedIndex = 1
            Case OBJFacebook.FacebookLikeButtonTypeButtonCount
                Me.RecommendTypeComboBox.SelectedIndex = 2
            Case OBJFacebook.FacebookLikeButtonTypeButton
                Me.RecommendTypeComboBox.SelectedIndex = 3
        End Select

        ' Flags are stored as strings; only "1" checks the box, so "0", an empty string or any
        ' other value leaves it unchecked.
        Me.FacebookLikeBtnShareChk.Checked = Me.m_facebook.m_content("likebuttonshare").ToString() = "1"
        Me.RecommendShareButtonCheckBox.Checked = Me.m_facebook.m_content("recommendbuttonshare").ToString() = "1"
        Me.RecommendShowFriendsFacesCheckBox.Checked = Me.m_facebook.m_content("recommendbuttonfriendface").ToString() = "1"
    End Sub

    ''' <summary>
    ''' Each URL text box is enabled only when its "this page" option is off: if IsLikeThisPage is
    ''' True the check box is checked and FacebookLikeBtnTxt is disabled.
    ''' </summary>
    Private Sub EnsureCheckboxText()
        Me.FacebookLikeBtnChk.Checked = Me.m_facebook.IsLikeThisPage()
        Me.FacebookLikeBtnTxt.Enabled = Not Me.m_facebook.IsLikeThisPage()

        Me.RecommendThisPageCheckbox.Checked = Me.m_facebook.IsRecommendThisPage()
        Me.RecommendURLTextBox.Enabled = Not Me.m_facebook.IsRecommendThisPage()

        Me.FacebookCommentBoxChk.Checked = Me.m_facebook.IsCommentThisPage()
        Me.FacebookCommentBoxTxt.Enabled = Not Me.m_facebook.IsCommentThisPage()

        Me.FacebookLikeBtnTxt.Text = Me.m_facebook.m_content("likethisurl").ToString()
        Me.RecommendURLTextBox.Text = Me.m_facebook.m_content("recommendthisurl").ToString()
        Me.FacebookCommentBoxTxt.Text = Me.m_facebook.m_content("commentthisurl").ToString()
    End Sub

    ''' <summary>
    ''' Writes the control's display and order lists into the object and then asks it to rebuild its
    ''' bitmap, so the preview reflects them.
    ''' </summary>
    Public Sub setSocialObjects()
        Me.m_facebook.m_displayBox = displayBox
        Me.m_facebook.m_socorder = socorder
        Me.m_facebook.UpdateBmp()
    End Sub

    Public Sub getSocialObjects()
        displayBox = m_facebook.m_displayBox
        ' Setting the selection raises displaycbo_SelectedIndexChanged, which does nothing while
        ' Init is still running.
        Me.displaycbo.SelectedItem = displayBox(0)
        socorder = m_facebook.m_socorder
    End Sub

    ''' <summary>
    ''' For each radio button in actirads, unchecks the one equal to loner and checks every other.
    ''' </summary>
    Public Sub makeStandalone(ByRef loner As RadioButton)
        For num As Integer = 0 To actirads.Count - 1
            If loner.Equals(TryCast(actirads(num), RadioButton)) Then
                loner.Checked = False
            Else
                TryCast(actirads(num), RadioButton).Checked = True
            End If
        Next
    End Sub

#End Region

    ''' <summary>
    ''' Without isSolo it returns True without asking; with isSolo a Yes answer resets displaycbo to
    ''' its first entry and returns True, and No returns False.
    ''' </summary>
    Private Function validateAddGroup() As Boolean
        If isSolo Then
            If MessageBox.Show(m_facebook.m_ResMan.GetString("RES_GROUPING_ERROR"), m_facebook.m_ResMan.GetString("RES_AREYOUSURE"), MessageBoxButtons.YesNo) = DialogResult.Yes Then
                displaycbo.SelectedIndex = 0
                Return True
            Else
                Return False
            End If
        End If
        Return True
    End Function

    ''' <summary>
    ''' Only a Yes answer applies makeStandalone to the radio button and returns True.
    ''' </summary>
    Private Function validateAddStandalone(ByRef radio As RadioButton) As Boolean
        If MessageBox.Show(m_facebook.m_ResMan.GetString("RES_STANDALONE_ERROR"), m_facebook.m_ResMan.GetString("RES_AREYOUSURE"), MessageBoxButtons.YesNo) = DialogResult.Yes Then
            makeStandalone(radio)
            Return True
        End If
        Return False
    End Function

    ''' <summary>
    ''' Records the object's current state, so each handler calls it before changing anything.
    ''' </summary>
    Public Sub MemorizeUndo()
        m_kernel.PushUndoModifyObject(m_objwrp, False)
    End Sub
    ''' <summary>
    ''' Pushes the lists back and redraws, then lets the kernel react to the object's new size by
    ''' name.
    ''' </summary>
    Public Sub UpdateObject()
        Me.setSocialObjects()
        m_kernel.ReflectSizeChange(m_objwrp.objectname)
    End Sub

    Private Sub displaycbo_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles displaycbo.SelectedIndexChanged
        If Not m_blnInitDone Then Return
        ' The chosen entry becomes slot 0 of displayBox before the lists are pushed back to the
        ' object.
        displayBox(0) = CStr(displaycbo.SelectedItem)
        UpdateObject()
    End Sub

    ''' <summary>
    ''' Guarded by the same flag as the other handlers and only refreshes the object.
    ''' </summary>
    Private Sub borderwidthnud_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        If Not m_blnInitDone Then Return
        UpdateObject()
    End Sub

    Private Sub bgccbo_SettingChanged()
        If Not m_blnInitDone Then Return
        UpdateObject()
    End Sub

    Private Sub borderccbo_SettingChanged()
        If Not m_blnInitDone Then Return
        UpdateObject()
    End Sub

    Private Sub gradientStylecbo_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If Not m_blnInitDone Then Return
        UpdateObject()
    End Sub

    Private Sub BodyEnduclibcol_SettingChanged()
        If Not m_blnInitDone Then Return
        UpdateObject()
    End Sub

    ''' <summary>
    ''' Shows only the settings group for the object's current type and hides the others.
    ''' </summary>
    Private Sub EnsureCorrectTab()
        Me.GroupLikeButton.Visible = Me.m_facebook.IsLikeButtonType()
        Me.GroupRecommendButton.Visible = Me.m_facebook.IsRecommendButtonType()
        Me.GroupCommentBox.Visible = Me.m_facebook.IsCommentBoxType()
    End Sub

    Private Sub LikeButtonSel_CheckedChanged(sender As Object, e As EventArgs) Handles LikeButtonSel.CheckedChanged
        ' Switching radio buttons also raises CheckedChanged on the one being unchecked; returning
        ' for that one makes the type change run once, for the newly selected button.
        If Not Me.m_blnInitDone OrElse Not Me.LikeButtonSel.Checked Then
            Return
        End If
        Me.MemorizeUndo()
        ' The undo step is taken first, and visibility is updated after the type change so it
        ' reads the new type.
        Me.m_facebook.ChangeTypeToLikeButton()
        Me.EnsureCorrectTab()
        Me.UpdateObject()
    End Sub

    Private Sub RecommendButtonSel_CheckedChanged(sender As Object, e As EventArgs) Handles RecommendButtonSel.CheckedChanged
        If Not Me.m_blnInitDone OrElse Not Me.RecommendButtonSel.Checked Then
            Return
        End If
        Me.MemorizeUndo()
        Me.m_facebook.ChangeTypeToRecommendButton()
        Me.EnsureCorrectTab()
        Me.UpdateObject()
    End Sub

    ''' <summary>
    ''' Unlike the other type handlers it does not test whether its radio button is checked.
    ''' </summary>
    Private Sub LikeBoxSel_CheckedChanged(sender As Object, e As EventArgs)
        If Not Me.m_blnInitDone Then
            Return
        End If
        Me.MemorizeUndo()
        Me.m_facebook.ChangeTypeToLikeBox()
        Me.EnsureCorrectTab()
        Me.UpdateObject()
    End Sub

    Private Sub CommentBoxSel_CheckedChanged(sender As Object, e As EventArgs) Handles CommentBoxSel.CheckedChanged
        If Not Me.m_blnInitDone OrElse Not Me.CommentBoxSel.Checked Then
            Return
        End If
        Me.MemorizeUndo()
        Me.m_facebook.ChangeTypeToCommentBox()
        Me.EnsureCorrectTab()
        Me.UpdateObject()
    End Sub

#Region "likebutton"
    ''' <summary>
    ''' These "this page" handlers change the option through the object and refresh the check boxes
    ''' and text boxes, without calling UpdateObject.
    ''' </summary>
    Private Sub FacebookCommentBoxChk_CheckedChanged(sender As Object, e As EventArgs) Handles FacebookCommentBoxChk.CheckedChanged
        If Not Me.m_blnInitDone Then
            Return
        End If
        Me.MemorizeUndo()
        Me.m_facebook.ChangeCommentThisPage(Me.FacebookCommentBoxChk.Checked)
        Me.EnsureCheckboxText()
    End Sub

    Private Sub FacebookLikeBtnChk_CheckedChanged(sender As Object, e As EventArgs) Handles FacebookLikeBtnChk.CheckedChanged
        If Not Me.m_blnInitDone Then
            Return
        End If
        Me.MemorizeUndo()
        Me.m_facebook.ChangeLikeThisPage(Me.FacebookLikeBtnChk.Checked)
        Me.EnsureCheckboxText()
    End Sub

    ''' <summary>
    ''' Commits the URL when focus leaves the box rather than on each keystroke, then re-reads all
    ''' three URLs into the text boxes.
    ''' </summary>
    Private Sub FacebookLikeBtnTxt_Leave(sender As Object, e As EventArgs) Handles FacebookLikeBtnTxt.Leave
        If Not Me.m_blnInitDone Then
            Return
        End If
        Me.MemorizeUndo()
        Me.m_facebook.m_content("likethisurl") = Me.FacebookLikeBtnTxt.Text
        Me.EnsureCheckboxText()
    End Sub

    Private Sub FacebookCommentBoxTxt_Leave(sender As Object, e As EventArgs) Handles FacebookCommentBoxTxt.Leave
        If Not Me.m_blnInitDone Then
            Return
        End If
        Me.MemorizeUndo()
        Me.m_facebook.m_content("commentthisurl") = Me.FacebookCommentBoxTxt.Text
        Me.EnsureCheckboxText()
    End Sub

    Private Sub FacebookLikeBtnTypeCombo_SelectedIndexChanged(sender As Object, e As EventArgs) Handles FacebookLikeBtnTypeCombo.SelectedIndexChanged
        If Not Me.m_blnInitDone Then
            Return
        End If
        Me.MemorizeUndo()
        ' Maps the index back to the same constants EnsureLikeBtnComboBox reads; an index of -1
        ' writes nothing, although an undo step has already been recorded.
        Select Case Me.FacebookLikeBtnTypeCombo.SelectedIndex
            Case 0
                Me.m_facebook.m_content("likebuttontype") = OBJFacebook.FacebookLikeButtonTypeStandard
            Case 1
                Me.m_facebook.m_content("likebuttontype") = OBJFacebook.FacebookLikeButtonTypeBoxCount
            Case 2
                Me.m_facebook.m_content("likebuttontype") = OBJFacebook.FacebookLikeButtonTypeButtonCount
            Case 3
                Me.m_facebook.m_content("likebuttontype") = OBJFacebook.FacebookLikeButtonTypeButton
        End Select
        Me.UpdateObject()
    End Sub

    Private Sub FacebookLikeBtnShareChk_CheckedChanged(sender As Object, e As EventArgs) Handles FacebookLikeBtnShareChk.CheckedChanged
        If Not Me.m_blnInitDone Then
            Return
        End If
        Me.MemorizeUndo()
        ' Stored as "1" or "0" to match the test in EnsureLikeBtnComboBox.
        If Me.FacebookLikeBtnShareChk.Checked Then
            Me.m_facebook.m_content("likebuttonshare") = "1"
        Else
            Me.m_facebook.m_content("likebuttonshare") = "0"
        End If
        Me.UpdateObject()
    End Sub

    Private Sub FacebookCommentNumberTxt_ValueChanged(sender As Object, e As EventArgs) Handles FacebookCommentNumberTxt.ValueChanged
        If Not Me.m_blnInitDone Then
            Return
        End If
        Me.MemorizeUndo()
        ' Written back as a string so EnsureCommentNumber can parse it on the next fill; this
        ' handler does not call UpdateObject.
        Me.m_facebook.m_content("commentnumber") = Me.FacebookCommentNumberTxt.Value.ToString()
    End Sub

#End Region

#Region "recommendbutton"
    ''' <summary>
    ''' Same commit-on-leave pattern as the like URL, writing recommendthisurl.
    ''' </summary>
    Private Sub RecommendURLTextBox_Leave(sender As Object, e As EventArgs) Handles RecommendURLTextBox.Leave
        If Not Me.m_blnInitDone Then
            Return
        End If
        Me.MemorizeUndo()
        Me.m_facebook.m_content("recommendthisurl") = Me.RecommendURLTextBox.Text
        Me.EnsureCheckboxText()
    End Sub

    Private Sub RecommendThisPageCheckbox_CheckedChanged(sender As Object, e As EventArgs) Handles RecommendThisPageCheckbox.CheckedChanged
        If Not Me.m_blnInitDone Then
            Return
        End If
        Me.MemorizeUndo()
        ' The object decides the new state; EnsureCheckboxText then re-reads it to set the check
        ' box and whether the URL box is enabled.
        Me.m_facebook.ChangeRecommendThisPage(Me.RecommendThisPageCheckbox.Checked)
        Me.EnsureCheckboxText()
    End Sub

    Private Sub RecommendTypeComboBox_SelectedIndexChanged(sender As Object, e As EventArgs) Handles RecommendTypeComboBox.SelectedIndexChanged
        If Not Me.m_blnInitDone Then
            Return
        End If
        Me.MemorizeUndo()
        ' Uses the same index-to-constant mapping as the like button combo, writing
        ' recommendbuttontype.
        Select Case Me.RecommendTypeComboBox.SelectedIndex
            Case 0
                Me.m_facebook.m_content("recommendbuttontype") = OBJFacebook.FacebookLikeButtonTypeStandard
            Case 1
                Me.m_facebook.m_content("recommendbuttontype") = OBJFacebook.FacebookLikeButtonTypeBoxCount
            Case 2
                Me.m_facebook.m_content("recommendbuttontype") = OBJFacebook.FacebookLikeButtonTypeButtonCount
            Case 3
                Me.m_facebook.m_content("recommendbuttontype") = OBJFacebook.FacebookLikeButtonTypeButton
        End Select
        Me.UpdateObject()
    End Sub

    Private Sub RecommendShareButtonCheckBox_CheckedChanged(sender As Object, e As EventArgs) Handles RecommendShareButtonCheckBox.CheckedChanged
        If Not Me.m_blnInitDone Then
            Return
        End If
        Me.MemorizeUndo()
        ' "1" when checked and "0" otherwise, matching the read in EnsureLikeBtnComboBox.
        If Me.RecommendShareButtonCheckBox.Checked Then
            Me.m_facebook.m_content("recommendbuttonshare") = "1"
        Else
            Me.m_facebook.m_content("recommendbuttonshare") = "0"
        End If
        Me.UpdateObject()
    End Sub

    Private Sub RecommendShowFriendsFacesCheckBox_CheckedChanged(sender As Object, e As EventArgs) Handles RecommendShowFriendsFacesCheckBox.CheckedChanged
        If Not Me.m_blnInitDone Then
            Return
        End If
        Me.MemorizeUndo()
        ' Stored as "1" or "0"; this handler does not call UpdateObject, so the bitmap is not
        ' rebuilt here.
        If Me.RecommendShowFriendsFacesCheckBox.Checked Then
            Me.m_facebook.m_content("recommendbuttonfriendface") = "1"
        Else
            Me.m_facebook.m_content("recommendbuttonfriendface") = "0"
        End If
    End Sub
#End Region

End Class
