<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class TabFacebook
    Inherits System.Windows.Forms.UserControl

    'UserControl remplace la méthode Dispose pour nettoyer la liste des composants.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Requise par le Concepteur Windows Form
    Private components As System.ComponentModel.IContainer

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(TabFacebook))
        Me.ImageUtilList = New System.Windows.Forms.ImageList(Me.components)
        Me.GroupType = New System.Windows.Forms.GroupBox()
        Me.RecommendButtonSel = New System.Windows.Forms.RadioButton()
        Me.CommentBoxSel = New System.Windows.Forms.RadioButton()
        Me.LikeButtonSel = New System.Windows.Forms.RadioButton()
        Me.displaycbo = New System.Windows.Forms.ComboBox()
        Me.TabPage9 = New System.Windows.Forms.TabPage()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.ComboBox19 = New System.Windows.Forms.ComboBox()
        Me.TabPage10 = New System.Windows.Forms.TabPage()
        Me.GroupBox5 = New System.Windows.Forms.GroupBox()
        Me.ComboBox20 = New System.Windows.Forms.ComboBox()
        Me.ComboBox21 = New System.Windows.Forms.ComboBox()
        Me.UcLibColorCombo2 = New LMWebCreatorKernelRes11.UCLibColorCombo()
        Me.GroupBox13 = New System.Windows.Forms.GroupBox()
        Me.RadioButton7 = New System.Windows.Forms.RadioButton()
        Me.RadioButton8 = New System.Windows.Forms.RadioButton()
        Me.CheckBox3 = New System.Windows.Forms.CheckBox()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.CheckBox4 = New System.Windows.Forms.CheckBox()
        Me.ComboBox22 = New System.Windows.Forms.ComboBox()
        Me.CheckBox5 = New System.Windows.Forms.CheckBox()
        Me.TextBox6 = New System.Windows.Forms.TextBox()
        Me.CheckBox6 = New System.Windows.Forms.CheckBox()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.Label32 = New System.Windows.Forms.Label()
        Me.Label33 = New System.Windows.Forms.Label()
        Me.ComboBox23 = New System.Windows.Forms.ComboBox()
        Me.GroupBox14 = New System.Windows.Forms.GroupBox()
        Me.RadioButton9 = New System.Windows.Forms.RadioButton()
        Me.RadioButton10 = New System.Windows.Forms.RadioButton()
        Me.TabPage11 = New System.Windows.Forms.TabPage()
        Me.GroupBox15 = New System.Windows.Forms.GroupBox()
        Me.RadioButton11 = New System.Windows.Forms.RadioButton()
        Me.RadioButton12 = New System.Windows.Forms.RadioButton()
        Me.GroupBox16 = New System.Windows.Forms.GroupBox()
        Me.Label34 = New System.Windows.Forms.Label()
        Me.ComboBox24 = New System.Windows.Forms.ComboBox()
        Me.GroupBox17 = New System.Windows.Forms.GroupBox()
        Me.RadioButton13 = New System.Windows.Forms.RadioButton()
        Me.RadioButton14 = New System.Windows.Forms.RadioButton()
        Me.Label35 = New System.Windows.Forms.Label()
        Me.ComboBox25 = New System.Windows.Forms.ComboBox()
        Me.TextBox7 = New System.Windows.Forms.TextBox()
        Me.GroupBox18 = New System.Windows.Forms.GroupBox()
        Me.RadioButton15 = New System.Windows.Forms.RadioButton()
        Me.RadioButton16 = New System.Windows.Forms.RadioButton()
        Me.Label36 = New System.Windows.Forms.Label()
        Me.TextBox8 = New System.Windows.Forms.TextBox()
        Me.Label37 = New System.Windows.Forms.Label()
        Me.Label38 = New System.Windows.Forms.Label()
        Me.ComboBox26 = New System.Windows.Forms.ComboBox()
        Me.TabPage12 = New System.Windows.Forms.TabPage()
        Me.GroupBox19 = New System.Windows.Forms.GroupBox()
        Me.RadioButton17 = New System.Windows.Forms.RadioButton()
        Me.RadioButton18 = New System.Windows.Forms.RadioButton()
        Me.GroupBox21 = New System.Windows.Forms.GroupBox()
        Me.ComboBox27 = New System.Windows.Forms.ComboBox()
        Me.ComboBox28 = New System.Windows.Forms.ComboBox()
        Me.Label39 = New System.Windows.Forms.Label()
        Me.TextBox9 = New System.Windows.Forms.TextBox()
        Me.ComboBox29 = New System.Windows.Forms.ComboBox()
        Me.Label40 = New System.Windows.Forms.Label()
        Me.Label41 = New System.Windows.Forms.Label()
        Me.Label42 = New System.Windows.Forms.Label()
        Me.TabPage13 = New System.Windows.Forms.TabPage()
        Me.GroupBox22 = New System.Windows.Forms.GroupBox()
        Me.RadioButton19 = New System.Windows.Forms.RadioButton()
        Me.RadioButton20 = New System.Windows.Forms.RadioButton()
        Me.GroupBox23 = New System.Windows.Forms.GroupBox()
        Me.ComboBox30 = New System.Windows.Forms.ComboBox()
        Me.ComboBox31 = New System.Windows.Forms.ComboBox()
        Me.Label43 = New System.Windows.Forms.Label()
        Me.Label44 = New System.Windows.Forms.Label()
        Me.TabPage14 = New System.Windows.Forms.TabPage()
        Me.GroupBox24 = New System.Windows.Forms.GroupBox()
        Me.RadioButton21 = New System.Windows.Forms.RadioButton()
        Me.RadioButton22 = New System.Windows.Forms.RadioButton()
        Me.GroupBox25 = New System.Windows.Forms.GroupBox()
        Me.ComboBox32 = New System.Windows.Forms.ComboBox()
        Me.Label45 = New System.Windows.Forms.Label()
        Me.TabPage15 = New System.Windows.Forms.TabPage()
        Me.GroupBox26 = New System.Windows.Forms.GroupBox()
        Me.RadioButton23 = New System.Windows.Forms.RadioButton()
        Me.RadioButton24 = New System.Windows.Forms.RadioButton()
        Me.GroupBox27 = New System.Windows.Forms.GroupBox()
        Me.ComboBox33 = New System.Windows.Forms.ComboBox()
        Me.Label46 = New System.Windows.Forms.Label()
        Me.TabPage16 = New System.Windows.Forms.TabPage()
        Me.GroupBox28 = New System.Windows.Forms.GroupBox()
        Me.RadioButton25 = New System.Windows.Forms.RadioButton()
        Me.RadioButton26 = New System.Windows.Forms.RadioButton()
        Me.GroupBox29 = New System.Windows.Forms.GroupBox()
        Me.ComboBox34 = New System.Windows.Forms.ComboBox()
        Me.ComboBox35 = New System.Windows.Forms.ComboBox()
        Me.GroupBox30 = New System.Windows.Forms.GroupBox()
        Me.RadioButton27 = New System.Windows.Forms.RadioButton()
        Me.RadioButton28 = New System.Windows.Forms.RadioButton()
        Me.TextBox10 = New System.Windows.Forms.TextBox()
        Me.Label47 = New System.Windows.Forms.Label()
        Me.Label48 = New System.Windows.Forms.Label()
        Me.Label49 = New System.Windows.Forms.Label()
        Me.TabPage17 = New System.Windows.Forms.TabPage()
        Me.GroupBox31 = New System.Windows.Forms.GroupBox()
        Me.RadioButton29 = New System.Windows.Forms.RadioButton()
        Me.RadioButton30 = New System.Windows.Forms.RadioButton()
        Me.GroupBox32 = New System.Windows.Forms.GroupBox()
        Me.ComboBox36 = New System.Windows.Forms.ComboBox()
        Me.ComboBox37 = New System.Windows.Forms.ComboBox()
        Me.Label50 = New System.Windows.Forms.Label()
        Me.Label51 = New System.Windows.Forms.Label()
        Me.TabPage18 = New System.Windows.Forms.TabPage()
        Me.GroupBox33 = New System.Windows.Forms.GroupBox()
        Me.RadioButton31 = New System.Windows.Forms.RadioButton()
        Me.RadioButton32 = New System.Windows.Forms.RadioButton()
        Me.GroupBox34 = New System.Windows.Forms.GroupBox()
        Me.ComboBox38 = New System.Windows.Forms.ComboBox()
        Me.TextBox11 = New System.Windows.Forms.TextBox()
        Me.Label52 = New System.Windows.Forms.Label()
        Me.Label53 = New System.Windows.Forms.Label()
        Me.ComboBox39 = New System.Windows.Forms.ComboBox()
        Me.Label54 = New System.Windows.Forms.Label()
        Me.Label62 = New System.Windows.Forms.Label()
        Me.GroupLikeButton = New System.Windows.Forms.GroupBox()
        Me.FacebookLikeBtnShareChk = New System.Windows.Forms.CheckBox()
        Me.FacebookLikeBtnTypeCombo = New System.Windows.Forms.ComboBox()
        Me.FacebookLikeBtnLbl4 = New System.Windows.Forms.Label()
        Me.FacebookLikeBtnOr = New System.Windows.Forms.Label()
        Me.FacebookLikeBtnChk = New System.Windows.Forms.CheckBox()
        Me.FacebookLikeBtnLbl = New System.Windows.Forms.Label()
        Me.FacebookLikeBtnTxt = New System.Windows.Forms.TextBox()
        Me.GroupRecommendButton = New System.Windows.Forms.GroupBox()
        Me.RecommendShowFriendsFacesCheckBox = New System.Windows.Forms.CheckBox()
        Me.RecommendShareButtonCheckBox = New System.Windows.Forms.CheckBox()
        Me.RecommendTypeComboBox = New System.Windows.Forms.ComboBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.RecommendThisPageCheckbox = New System.Windows.Forms.CheckBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.RecommendURLTextBox = New System.Windows.Forms.TextBox()
        Me.GroupCommentBox = New System.Windows.Forms.GroupBox()
        Me.FacebookCommentBoxNumberLbl = New System.Windows.Forms.Label()
        Me.FacebookCommentNumberTxt = New System.Windows.Forms.NumericUpDown()
        Me.OrLbl2 = New System.Windows.Forms.Label()
        Me.FacebookCommentBoxChk = New System.Windows.Forms.CheckBox()
        Me.FacebookCommentBoxLbl = New System.Windows.Forms.Label()
        Me.FacebookCommentBoxTxt = New System.Windows.Forms.TextBox()
        Me.LmTabGeneral1 = New LMWebCreatorKernelRes11.LMTabGeneral()
        Me.lmShadowLine1 = New LMUtilRes11.LMShadowLine()
        Me.label8 = New System.Windows.Forms.Label()
        Me.GroupType.SuspendLayout()
        Me.TabPage9.SuspendLayout()
        Me.TabPage10.SuspendLayout()
        Me.GroupBox5.SuspendLayout()
        Me.GroupBox13.SuspendLayout()
        Me.GroupBox14.SuspendLayout()
        Me.TabPage11.SuspendLayout()
        Me.GroupBox15.SuspendLayout()
        Me.GroupBox16.SuspendLayout()
        Me.GroupBox17.SuspendLayout()
        Me.GroupBox18.SuspendLayout()
        Me.TabPage12.SuspendLayout()
        Me.GroupBox19.SuspendLayout()
        Me.GroupBox21.SuspendLayout()
        Me.TabPage13.SuspendLayout()
        Me.GroupBox22.SuspendLayout()
        Me.GroupBox23.SuspendLayout()
        Me.TabPage14.SuspendLayout()
        Me.GroupBox24.SuspendLayout()
        Me.GroupBox25.SuspendLayout()
        Me.TabPage15.SuspendLayout()
        Me.GroupBox26.SuspendLayout()
        Me.GroupBox27.SuspendLayout()
        Me.TabPage16.SuspendLayout()
        Me.GroupBox28.SuspendLayout()
        Me.GroupBox29.SuspendLayout()
        Me.GroupBox30.SuspendLayout()
        Me.TabPage17.SuspendLayout()
        Me.GroupBox31.SuspendLayout()
        Me.GroupBox32.SuspendLayout()
        Me.TabPage18.SuspendLayout()
        Me.GroupBox33.SuspendLayout()
        Me.GroupBox34.SuspendLayout()
        Me.GroupLikeButton.SuspendLayout()
        Me.GroupRecommendButton.SuspendLayout()
        Me.GroupCommentBox.SuspendLayout()
        CType(Me.FacebookCommentNumberTxt, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'ImageUtilList
        '
        Me.ImageUtilList.ImageStream = CType(resources.GetObject("ImageUtilList.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ImageUtilList.TransparentColor = System.Drawing.Color.Transparent
        Me.ImageUtilList.Images.SetKeyName(0, "")
        Me.ImageUtilList.Images.SetKeyName(1, "")
        Me.ImageUtilList.Images.SetKeyName(2, "")
        Me.ImageUtilList.Images.SetKeyName(3, "")
        Me.ImageUtilList.Images.SetKeyName(4, "")
        '
        'GroupType
        '
        resources.ApplyResources(Me.GroupType, "GroupType")
        Me.GroupType.Controls.Add(Me.RecommendButtonSel)
        Me.GroupType.Controls.Add(Me.CommentBoxSel)
        Me.GroupType.Controls.Add(Me.LikeButtonSel)
        Me.GroupType.Name = "GroupType"
        Me.GroupType.TabStop = False
        '
        'RecommendButtonSel
        '
        resources.ApplyResources(Me.RecommendButtonSel, "RecommendButtonSel")
        Me.RecommendButtonSel.Name = "RecommendButtonSel"
        Me.RecommendButtonSel.TabStop = True
        Me.RecommendButtonSel.UseVisualStyleBackColor = True
        '
        'CommentBoxSel
        '
        resources.ApplyResources(Me.CommentBoxSel, "CommentBoxSel")
        Me.CommentBoxSel.Name = "CommentBoxSel"
        Me.CommentBoxSel.TabStop = True
        Me.CommentBoxSel.UseVisualStyleBackColor = True
        '
        'LikeButtonSel
        '
        resources.ApplyResources(Me.LikeButtonSel, "LikeButtonSel")
        Me.LikeButtonSel.Name = "LikeButtonSel"
        Me.LikeButtonSel.TabStop = True
        Me.LikeButtonSel.UseVisualStyleBackColor = True
        '
        'displaycbo
        '
        resources.ApplyResources(Me.displaycbo, "displaycbo")
        Me.displaycbo.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.displaycbo.FormattingEnabled = True
        Me.displaycbo.Name = "displaycbo"
        '
        'TabPage9
        '
        resources.ApplyResources(Me.TabPage9, "TabPage9")
        Me.TabPage9.Controls.Add(Me.Label27)
        Me.TabPage9.Controls.Add(Me.Label28)
        Me.TabPage9.Controls.Add(Me.ComboBox19)
        Me.TabPage9.Name = "TabPage9"
        Me.TabPage9.UseVisualStyleBackColor = True
        '
        'Label27
        '
        resources.ApplyResources(Me.Label27, "Label27")
        Me.Label27.Name = "Label27"
        '
        'Label28
        '
        resources.ApplyResources(Me.Label28, "Label28")
        Me.Label28.Name = "Label28"
        '
        'ComboBox19
        '
        resources.ApplyResources(Me.ComboBox19, "ComboBox19")
        Me.ComboBox19.FormattingEnabled = True
        Me.ComboBox19.Name = "ComboBox19"
        '
        'TabPage10
        '
        resources.ApplyResources(Me.TabPage10, "TabPage10")
        Me.TabPage10.Controls.Add(Me.GroupBox5)
        Me.TabPage10.Controls.Add(Me.GroupBox14)
        Me.TabPage10.Name = "TabPage10"
        Me.TabPage10.UseVisualStyleBackColor = True
        '
        'GroupBox5
        '
        resources.ApplyResources(Me.GroupBox5, "GroupBox5")
        Me.GroupBox5.Controls.Add(Me.ComboBox20)
        Me.GroupBox5.Controls.Add(Me.ComboBox21)
        Me.GroupBox5.Controls.Add(Me.UcLibColorCombo2)
        Me.GroupBox5.Controls.Add(Me.GroupBox13)
        Me.GroupBox5.Controls.Add(Me.CheckBox3)
        Me.GroupBox5.Controls.Add(Me.Label29)
        Me.GroupBox5.Controls.Add(Me.CheckBox4)
        Me.GroupBox5.Controls.Add(Me.ComboBox22)
        Me.GroupBox5.Controls.Add(Me.CheckBox5)
        Me.GroupBox5.Controls.Add(Me.TextBox6)
        Me.GroupBox5.Controls.Add(Me.CheckBox6)
        Me.GroupBox5.Controls.Add(Me.Label30)
        Me.GroupBox5.Controls.Add(Me.Label31)
        Me.GroupBox5.Controls.Add(Me.Label32)
        Me.GroupBox5.Controls.Add(Me.Label33)
        Me.GroupBox5.Controls.Add(Me.ComboBox23)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.TabStop = False
        '
        'ComboBox20
        '
        resources.ApplyResources(Me.ComboBox20, "ComboBox20")
        Me.ComboBox20.FormattingEnabled = True
        Me.ComboBox20.Name = "ComboBox20"
        '
        'ComboBox21
        '
        resources.ApplyResources(Me.ComboBox21, "ComboBox21")
        Me.ComboBox21.FormattingEnabled = True
        Me.ComboBox21.Name = "ComboBox21"
        '
        'UcLibColorCombo2
        '
        resources.ApplyResources(Me.UcLibColorCombo2, "UcLibColorCombo2")
        Me.UcLibColorCombo2.CheckBoxTrans = False
        Me.UcLibColorCombo2.ComboOffsetX = 70
        Me.UcLibColorCombo2.Couleur = "GlobalColor1"
        Me.UcLibColorCombo2.HideTrans = False
        Me.UcLibColorCombo2.LabelOffsetX = 0
        CType(Me.UcLibColorCombo2, System.Windows.Forms.Control).Name = "UcLibColorCombo2"
        Me.UcLibColorCombo2.NoPalette = False
        '
        'GroupBox13
        '
        resources.ApplyResources(Me.GroupBox13, "GroupBox13")
        Me.GroupBox13.Controls.Add(Me.RadioButton7)
        Me.GroupBox13.Controls.Add(Me.RadioButton8)
        Me.GroupBox13.Name = "GroupBox13"
        Me.GroupBox13.TabStop = False
        '
        'RadioButton7
        '
        resources.ApplyResources(Me.RadioButton7, "RadioButton7")
        Me.RadioButton7.Name = "RadioButton7"
        Me.RadioButton7.TabStop = True
        Me.RadioButton7.UseVisualStyleBackColor = True
        '
        'RadioButton8
        '
        resources.ApplyResources(Me.RadioButton8, "RadioButton8")
        Me.RadioButton8.Name = "RadioButton8"
        Me.RadioButton8.TabStop = True
        Me.RadioButton8.UseVisualStyleBackColor = True
        '
        'CheckBox3
        '
        resources.ApplyResources(Me.CheckBox3, "CheckBox3")
        Me.CheckBox3.Name = "CheckBox3"
        Me.CheckBox3.UseVisualStyleBackColor = True
        '
        'Label29
        '
        resources.ApplyResources(Me.Label29, "Label29")
        Me.Label29.Name = "Label29"
        '
        'CheckBox4
        '
        resources.ApplyResources(Me.CheckBox4, "CheckBox4")
        Me.CheckBox4.Name = "CheckBox4"
        Me.CheckBox4.UseVisualStyleBackColor = True
        '
        'ComboBox22
        '
        resources.ApplyResources(Me.ComboBox22, "ComboBox22")
        Me.ComboBox22.FormattingEnabled = True
        Me.ComboBox22.Name = "ComboBox22"
        '
        'CheckBox5
        '
        resources.ApplyResources(Me.CheckBox5, "CheckBox5")
        Me.CheckBox5.Name = "CheckBox5"
        Me.CheckBox5.UseVisualStyleBackColor = True
        '
        'TextBox6
        '
        resources.ApplyResources(Me.TextBox6, "TextBox6")
        Me.TextBox6.Name = "TextBox6"
        '
        'CheckBox6
        '
        resources.ApplyResources(Me.CheckBox6, "CheckBox6")
        Me.CheckBox6.Name = "CheckBox6"
        Me.CheckBox6.UseVisualStyleBackColor = True
        '
        'Label30
        '
        resources.ApplyResources(Me.Label30, "Label30")
        Me.Label30.Name = "Label30"
        '
        'Label31
        '
        resources.ApplyResources(Me.Label31, "Label31")
        Me.Label31.Name = "Label31"
        '
        'Label32
        '
        resources.ApplyResources(Me.Label32, "Label32")
        Me.Label32.Name = "Label32"
        '
        'Label33
        '
        resources.ApplyResources(Me.Label33, "Label33")
        Me.Label33.Name = "Label33"
        '
        'ComboBox23
        '
        resources.ApplyResources(Me.ComboBox23, "ComboBox23")
        Me.ComboBox23.FormattingEnabled = True
        Me.ComboBox23.Name = "ComboBox23"
        '
        'GroupBox14
        '
        resources.ApplyResources(Me.GroupBox14, "GroupBox14")
        Me.GroupBox14.Controls.Add(Me.RadioButton9)
        Me.GroupBox14.Controls.Add(Me.RadioButton10)
        Me.GroupBox14.Name = "GroupBox14"
        Me.GroupBox14.TabStop = False
        '
        'RadioButton9
        '
        resources.ApplyResources(Me.RadioButton9, "RadioButton9")
        Me.RadioButton9.Checked = True
        Me.RadioButton9.Name = "RadioButton9"
        Me.RadioButton9.TabStop = True
        Me.RadioButton9.UseVisualStyleBackColor = True
        '
        'RadioButton10
        '
        resources.ApplyResources(Me.RadioButton10, "RadioButton10")
        Me.RadioButton10.Name = "RadioButton10"
        Me.RadioButton10.UseVisualStyleBackColor = True
        '
        'TabPage11
        '
        resources.ApplyResources(Me.TabPage11, "TabPage11")
        Me.TabPage11.Controls.Add(Me.GroupBox15)
        Me.TabPage11.Controls.Add(Me.GroupBox16)
        Me.TabPage11.Name = "TabPage11"
        Me.TabPage11.UseVisualStyleBackColor = True
        '
        'GroupBox15
        '
        resources.ApplyResources(Me.GroupBox15, "GroupBox15")
        Me.GroupBox15.Controls.Add(Me.RadioButton11)
        Me.GroupBox15.Controls.Add(Me.RadioButton12)
        Me.GroupBox15.Name = "GroupBox15"
        Me.GroupBox15.TabStop = False
        '
        'RadioButton11
        '
        resources.ApplyResources(Me.RadioButton11, "RadioButton11")
        Me.RadioButton11.Checked = True
        Me.RadioButton11.Name = "RadioButton11"
        Me.RadioButton11.TabStop = True
        Me.RadioButton11.UseVisualStyleBackColor = True
        '
        'RadioButton12
        '
        resources.ApplyResources(Me.RadioButton12, "RadioButton12")
        Me.RadioButton12.Name = "RadioButton12"
        Me.RadioButton12.UseVisualStyleBackColor = True
        '
        'GroupBox16
        '
        resources.ApplyResources(Me.GroupBox16, "GroupBox16")
        Me.GroupBox16.Controls.Add(Me.Label34)
        Me.GroupBox16.Controls.Add(Me.ComboBox24)
        Me.GroupBox16.Controls.Add(Me.GroupBox17)
        Me.GroupBox16.Controls.Add(Me.Label35)
        Me.GroupBox16.Controls.Add(Me.ComboBox25)
        Me.GroupBox16.Controls.Add(Me.TextBox7)
        Me.GroupBox16.Controls.Add(Me.GroupBox18)
        Me.GroupBox16.Controls.Add(Me.Label36)
        Me.GroupBox16.Controls.Add(Me.TextBox8)
        Me.GroupBox16.Controls.Add(Me.Label37)
        Me.GroupBox16.Controls.Add(Me.Label38)
        Me.GroupBox16.Controls.Add(Me.ComboBox26)
        Me.GroupBox16.Name = "GroupBox16"
        Me.GroupBox16.TabStop = False
        '
        'Label34
        '
        resources.ApplyResources(Me.Label34, "Label34")
        Me.Label34.Name = "Label34"
        '
        'ComboBox24
        '
        resources.ApplyResources(Me.ComboBox24, "ComboBox24")
        Me.ComboBox24.FormattingEnabled = True
        Me.ComboBox24.Name = "ComboBox24"
        '
        'GroupBox17
        '
        resources.ApplyResources(Me.GroupBox17, "GroupBox17")
        Me.GroupBox17.Controls.Add(Me.RadioButton13)
        Me.GroupBox17.Controls.Add(Me.RadioButton14)
        Me.GroupBox17.Name = "GroupBox17"
        Me.GroupBox17.TabStop = False
        '
        'RadioButton13
        '
        resources.ApplyResources(Me.RadioButton13, "RadioButton13")
        Me.RadioButton13.Name = "RadioButton13"
        Me.RadioButton13.TabStop = True
        Me.RadioButton13.UseVisualStyleBackColor = True
        '
        'RadioButton14
        '
        resources.ApplyResources(Me.RadioButton14, "RadioButton14")
        Me.RadioButton14.Name = "RadioButton14"
        Me.RadioButton14.TabStop = True
        Me.RadioButton14.UseVisualStyleBackColor = True
        '
        'Label35
        '
        resources.ApplyResources(Me.Label35, "Label35")
        Me.Label35.Name = "Label35"
        '
        'ComboBox25
        '
        resources.ApplyResources(Me.ComboBox25, "ComboBox25")
        Me.ComboBox25.FormattingEnabled = True
        Me.ComboBox25.Name = "ComboBox25"
        '
        'TextBox7
        '
        resources.ApplyResources(Me.TextBox7, "TextBox7")
        Me.TextBox7.Name = "TextBox7"
        '
        'GroupBox18
        '
        resources.ApplyResources(Me.GroupBox18, "GroupBox18")
        Me.GroupBox18.Controls.Add(Me.RadioButton15)
        Me.GroupBox18.Controls.Add(Me.RadioButton16)
        Me.GroupBox18.Name = "GroupBox18"
        Me.GroupBox18.TabStop = False
        '
        'RadioButton15
        '
        resources.ApplyResources(Me.RadioButton15, "RadioButton15")
        Me.RadioButton15.Name = "RadioButton15"
        Me.RadioButton15.TabStop = True
        Me.RadioButton15.UseVisualStyleBackColor = True
        '
        'RadioButton16
        '
        resources.ApplyResources(Me.RadioButton16, "RadioButton16")
        Me.RadioButton16.Name = "RadioButton16"
        Me.RadioButton16.TabStop = True
        Me.RadioButton16.UseVisualStyleBackColor = True
        '
        'Label36
        '
        resources.ApplyResources(Me.Label36, "Label36")
        Me.Label36.Name = "Label36"
        '
        'TextBox8
        '
        resources.ApplyResources(Me.TextBox8, "TextBox8")
        Me.TextBox8.Name = "TextBox8"
        '
        'Label37
        '
        resources.ApplyResources(Me.Label37, "Label37")
        Me.Label37.Name = "Label37"
        '
        'Label38
        '
        resources.ApplyResources(Me.Label38, "Label38")
        Me.Label38.Name = "Label38"
        '
        'ComboBox26
        '
        resources.ApplyResources(Me.ComboBox26, "ComboBox26")
        Me.ComboBox26.FormattingEnabled = True
        Me.ComboBox26.Name = "ComboBox26"
        '
        'TabPage12
        '
        resources.ApplyResources(Me.TabPage12, "TabPage12")
        Me.TabPage12.Controls.Add(Me.GroupBox19)
        Me.TabPage12.Controls.Add(Me.GroupBox21)
        Me.TabPage12.Name = "TabPage12"
        Me.TabPage12.UseVisualStyleBackColor = True
        '
        'GroupBox19
        '
        resources.ApplyResources(Me.GroupBox19, "GroupBox19")
        Me.GroupBox19.Controls.Add(Me.RadioButton17)
        Me.GroupBox19.Controls.Add(Me.RadioButton18)
        Me.GroupBox19.Name = "GroupBox19"
        Me.GroupBox19.TabStop = False
        '
        'RadioButton17
        '
        resources.ApplyResources(Me.RadioButton17, "RadioButton17")
        Me.RadioButton17.Checked = True
        Me.RadioButton17.Name = "RadioButton17"
        Me.RadioButton17.TabStop = True
        Me.RadioButton17.UseVisualStyleBackColor = True
        '
        'RadioButton18
        '
        resources.ApplyResources(Me.RadioButton18, "RadioButton18")
        Me.RadioButton18.Name = "RadioButton18"
        Me.RadioButton18.UseVisualStyleBackColor = True
        '
        'GroupBox21
        '
        resources.ApplyResources(Me.GroupBox21, "GroupBox21")
        Me.GroupBox21.Controls.Add(Me.ComboBox27)
        Me.GroupBox21.Controls.Add(Me.ComboBox28)
        Me.GroupBox21.Controls.Add(Me.Label39)
        Me.GroupBox21.Controls.Add(Me.TextBox9)
        Me.GroupBox21.Controls.Add(Me.ComboBox29)
        Me.GroupBox21.Controls.Add(Me.Label40)
        Me.GroupBox21.Controls.Add(Me.Label41)
        Me.GroupBox21.Controls.Add(Me.Label42)
        Me.GroupBox21.Name = "GroupBox21"
        Me.GroupBox21.TabStop = False
        '
        'ComboBox27
        '
        resources.ApplyResources(Me.ComboBox27, "ComboBox27")
        Me.ComboBox27.FormattingEnabled = True
        Me.ComboBox27.Name = "ComboBox27"
        '
        'ComboBox28
        '
        resources.ApplyResources(Me.ComboBox28, "ComboBox28")
        Me.ComboBox28.FormattingEnabled = True
        Me.ComboBox28.Name = "ComboBox28"
        '
        'Label39
        '
        resources.ApplyResources(Me.Label39, "Label39")
        Me.Label39.Name = "Label39"
        '
        'TextBox9
        '
        resources.ApplyResources(Me.TextBox9, "TextBox9")
        Me.TextBox9.Name = "TextBox9"
        '
        'ComboBox29
        '
        resources.ApplyResources(Me.ComboBox29, "ComboBox29")
        Me.ComboBox29.FormattingEnabled = True
        Me.ComboBox29.Name = "ComboBox29"
        '
        'Label40
        '
        resources.ApplyResources(Me.Label40, "Label40")
        Me.Label40.Name = "Label40"
        '
        'Label41
        '
        resources.ApplyResources(Me.Label41, "Label41")
        Me.Label41.Name = "Label41"
        '
        'Label42
        '
        resources.ApplyResources(Me.Label42, "Label42")
        Me.Label42.Name = "Label42"
        '
        'TabPage13
        '
        resources.ApplyResources(Me.TabPage13, "TabPage13")
        Me.TabPage13.Controls.Add(Me.GroupBox22)
        Me.TabPage13.Controls.Add(Me.GroupBox23)
        Me.TabPage13.Name = "TabPage13"
        Me.TabPage13.UseVisualStyleBackColor = True
        '
        'GroupBox22
        '
        resources.ApplyResources(Me.GroupBox22, "GroupBox22")
        Me.GroupBox22.Controls.Add(Me.RadioButton19)
        Me.GroupBox22.Controls.Add(Me.RadioButton20)
        Me.GroupBox22.Name = "GroupBox22"
        Me.GroupBox22.TabStop = False
        '
        'RadioButton19
        '
        resources.ApplyResources(Me.RadioButton19, "RadioButton19")
        Me.RadioButton19.Checked = True
        Me.RadioButton19.Name = "RadioButton19"
        Me.RadioButton19.TabStop = True
        Me.RadioButton19.UseVisualStyleBackColor = True
        '
        'RadioButton20
        '
        resources.ApplyResources(Me.RadioButton20, "RadioButton20")
        Me.RadioButton20.Name = "RadioButton20"
        Me.RadioButton20.UseVisualStyleBackColor = True
        '
        'GroupBox23
        '
        resources.ApplyResources(Me.GroupBox23, "GroupBox23")
        Me.GroupBox23.Controls.Add(Me.ComboBox30)
        Me.GroupBox23.Controls.Add(Me.ComboBox31)
        Me.GroupBox23.Controls.Add(Me.Label43)
        Me.GroupBox23.Controls.Add(Me.Label44)
        Me.GroupBox23.Name = "GroupBox23"
        Me.GroupBox23.TabStop = False
        '
        'ComboBox30
        '
        resources.ApplyResources(Me.ComboBox30, "ComboBox30")
        Me.ComboBox30.FormattingEnabled = True
        Me.ComboBox30.Name = "ComboBox30"
        '
        'ComboBox31
        '
        resources.ApplyResources(Me.ComboBox31, "ComboBox31")
        Me.ComboBox31.FormattingEnabled = True
        Me.ComboBox31.Name = "ComboBox31"
        '
        'Label43
        '
        resources.ApplyResources(Me.Label43, "Label43")
        Me.Label43.Name = "Label43"
        '
        'Label44
        '
        resources.ApplyResources(Me.Label44, "Label44")
        Me.Label44.Name = "Label44"
        '
        'TabPage14
        '
        resources.ApplyResources(Me.TabPage14, "TabPage14")
        Me.TabPage14.Controls.Add(Me.GroupBox24)
        Me.TabPage14.Controls.Add(Me.GroupBox25)
        Me.TabPage14.Name = "TabPage14"
        Me.TabPage14.UseVisualStyleBackColor = True
        '
        'GroupBox24
        '
        resources.ApplyResources(Me.GroupBox24, "GroupBox24")
        Me.GroupBox24.Controls.Add(Me.RadioButton21)
        Me.GroupBox24.Controls.Add(Me.RadioButton22)
        Me.GroupBox24.Name = "GroupBox24"
        Me.GroupBox24.TabStop = False
        '
        'RadioButton21
        '
        resources.ApplyResources(Me.RadioButton21, "RadioButton21")
        Me.RadioButton21.Checked = True
        Me.RadioButton21.Name = "RadioButton21"
        Me.RadioButton21.TabStop = True
        Me.RadioButton21.UseVisualStyleBackColor = True
        '
        'RadioButton22
        '
        resources.ApplyResources(Me.RadioButton22, "RadioButton22")
        Me.RadioButton22.Name = "RadioButton22"
        Me.RadioButton22.UseVisualStyleBackColor = True
        '
        'GroupBox25
        '
        resources.ApplyResources(Me.GroupBox25, "GroupBox25")
        Me.GroupBox25.Controls.Add(Me.ComboBox32)
        Me.GroupBox25.Controls.Add(Me.Label45)
        Me.GroupBox25.Name = "GroupBox25"
        Me.GroupBox25.TabStop = False
        '
        'ComboBox32
        '
        resources.ApplyResources(Me.ComboBox32, "ComboBox32")
        Me.ComboBox32.FormattingEnabled = True
        Me.ComboBox32.Name = "ComboBox32"
        '
        'Label45
        '
        resources.ApplyResources(Me.Label45, "Label45")
        Me.Label45.Name = "Label45"
        '
        'TabPage15
        '
        resources.ApplyResources(Me.TabPage15, "TabPage15")
        Me.TabPage15.Controls.Add(Me.GroupBox26)
        Me.TabPage15.Controls.Add(Me.GroupBox27)
        Me.TabPage15.Name = "TabPage15"
        Me.TabPage15.UseVisualStyleBackColor = True
        '
        'GroupBox26
        '
        resources.ApplyResources(Me.GroupBox26, "GroupBox26")
        Me.GroupBox26.Controls.Add(Me.RadioButton23)
        Me.GroupBox26.Controls.Add(Me.RadioButton24)
        Me.GroupBox26.Name = "GroupBox26"
        Me.GroupBox26.TabStop = False
        '
        'RadioButton23
        '
        resources.ApplyResources(Me.RadioButton23, "RadioButton23")
        Me.RadioButton23.Checked = True
        Me.RadioButton23.Name = "RadioButton23"
        Me.RadioButton23.TabStop = True
        Me.RadioButton23.UseVisualStyleBackColor = True
        '
        'RadioButton24
        '
        resources.ApplyResources(Me.RadioButton24, "RadioButton24")
        Me.RadioButton24.Name = "RadioButton24"
        Me.RadioButton24.UseVisualStyleBackColor = True
        '
        'GroupBox27
        '
        resources.ApplyResources(Me.GroupBox27, "GroupBox27")
        Me.GroupBox27.Controls.Add(Me.ComboBox33)
        Me.GroupBox27.Controls.Add(Me.Label46)
        Me.GroupBox27.Name = "GroupBox27"
        Me.GroupBox27.TabStop = False
        '
        'ComboBox33
        '
        resources.ApplyResources(Me.ComboBox33, "ComboBox33")
        Me.ComboBox33.FormattingEnabled = True
        Me.ComboBox33.Name = "ComboBox33"
        '
        'Label46
        '
        resources.ApplyResources(Me.Label46, "Label46")
        Me.Label46.Name = "Label46"
        '
        'TabPage16
        '
        resources.ApplyResources(Me.TabPage16, "TabPage16")
        Me.TabPage16.Controls.Add(Me.GroupBox28)
        Me.TabPage16.Controls.Add(Me.GroupBox29)
        Me.TabPage16.Name = "TabPage16"
        Me.TabPage16.UseVisualStyleBackColor = True
        '
        'GroupBox28
        '
        resources.ApplyResources(Me.GroupBox28, "GroupBox28")
        Me.GroupBox28.Controls.Add(Me.RadioButton25)
        Me.GroupBox28.Controls.Add(Me.RadioButton26)
        Me.GroupBox28.Name = "GroupBox28"
        Me.GroupBox28.TabStop = False
        '
        'RadioButton25
        '
        resources.ApplyResources(Me.RadioButton25, "RadioButton25")
        Me.RadioButton25.Checked = True
        Me.RadioButton25.Name = "RadioButton25"
        Me.RadioButton25.TabStop = True
        Me.RadioButton25.UseVisualStyleBackColor = True
        '
        'RadioButton26
        '
        resources.ApplyResources(Me.RadioButton26, "RadioButton26")
        Me.RadioButton26.Name = "RadioButton26"
        Me.RadioButton26.UseVisualStyleBackColor = True
        '
        'GroupBox29
        '
        resources.ApplyResources(Me.GroupBox29, "GroupBox29")
        Me.GroupBox29.Controls.Add(Me.ComboBox34)
        Me.GroupBox29.Controls.Add(Me.ComboBox35)
        Me.GroupBox29.Controls.Add(Me.GroupBox30)
        Me.GroupBox29.Controls.Add(Me.TextBox10)
        Me.GroupBox29.Controls.Add(Me.Label47)
        Me.GroupBox29.Controls.Add(Me.Label48)
        Me.GroupBox29.Controls.Add(Me.Label49)
        Me.GroupBox29.Name = "GroupBox29"
        Me.GroupBox29.TabStop = False
        '
        'ComboBox34
        '
        resources.ApplyResources(Me.ComboBox34, "ComboBox34")
        Me.ComboBox34.FormattingEnabled = True
        Me.ComboBox34.Name = "ComboBox34"
        '
        'ComboBox35
        '
        resources.ApplyResources(Me.ComboBox35, "ComboBox35")
        Me.ComboBox35.FormattingEnabled = True
        Me.ComboBox35.Name = "ComboBox35"
        '
        'GroupBox30
        '
        resources.ApplyResources(Me.GroupBox30, "GroupBox30")
        Me.GroupBox30.Controls.Add(Me.RadioButton27)
        Me.GroupBox30.Controls.Add(Me.RadioButton28)
        Me.GroupBox30.Name = "GroupBox30"
        Me.GroupBox30.TabStop = False
        '
        'RadioButton27
        '
        resources.ApplyResources(Me.RadioButton27, "RadioButton27")
        Me.RadioButton27.Name = "RadioButton27"
        Me.RadioButton27.TabStop = True
        Me.RadioButton27.UseVisualStyleBackColor = True
        '
        'RadioButton28
        '
        resources.ApplyResources(Me.RadioButton28, "RadioButton28")
        Me.RadioButton28.Name = "RadioButton28"
        Me.RadioButton28.TabStop = True
        Me.RadioButton28.UseVisualStyleBackColor = True
        '
        'TextBox10
        '
        resources.ApplyResources(Me.TextBox10, "TextBox10")
        Me.TextBox10.Name = "TextBox10"
        '
        'Label47
        '
        resources.ApplyResources(Me.Label47, "Label47")
        Me.Label47.Name = "Label47"
        '
        'Label48
        '
        resources.ApplyResources(Me.Label48, "Label48")
        Me.Label48.Name = "Label48"
        '
        'Label49
        '
        resources.ApplyResources(Me.Label49, "Label49")
        Me.Label49.Name = "Label49"
        '
        'TabPage17
        '
        resources.ApplyResources(Me.TabPage17, "TabPage17")
        Me.TabPage17.Controls.Add(Me.GroupBox31)
        Me.TabPage17.Controls.Add(Me.GroupBox32)
        Me.TabPage17.Name = "TabPage17"
        Me.TabPage17.UseVisualStyleBackColor = True
        '
        'GroupBox31
        '
        resources.ApplyResources(Me.GroupBox31, "GroupBox31")
        Me.GroupBox31.Controls.Add(Me.RadioButton29)
        Me.GroupBox31.Controls.Add(Me.RadioButton30)
        Me.GroupBox31.Name = "GroupBox31"
        Me.GroupBox31.TabStop = False
        '
        'RadioButton29
        '
        resources.ApplyResources(Me.RadioButton29, "RadioButton29")
        Me.RadioButton29.Checked = True
        Me.RadioButton29.Name = "RadioButton29"
        Me.RadioButton29.TabStop = True
        Me.RadioButton29.UseVisualStyleBackColor = True
        '
        'RadioButton30
        '
        resources.ApplyResources(Me.RadioButton30, "RadioButton30")
        Me.RadioButton30.Name = "RadioButton30"
        Me.RadioButton30.UseVisualStyleBackColor = True
        '
        'GroupBox32
        '
        resources.ApplyResources(Me.GroupBox32, "GroupBox32")
        Me.GroupBox32.Controls.Add(Me.ComboBox36)
        Me.GroupBox32.Controls.Add(Me.ComboBox37)
        Me.GroupBox32.Controls.Add(Me.Label50)
        Me.GroupBox32.Controls.Add(Me.Label51)
        Me.GroupBox32.Name = "GroupBox32"
        Me.GroupBox32.TabStop = False
        '
        'ComboBox36
        '
        resources.ApplyResources(Me.ComboBox36, "ComboBox36")
        Me.ComboBox36.FormattingEnabled = True
        Me.ComboBox36.Name = "ComboBox36"
        '
        'ComboBox37
        '
        resources.ApplyResources(Me.ComboBox37, "ComboBox37")
        Me.ComboBox37.FormattingEnabled = True
        Me.ComboBox37.Name = "ComboBox37"
        '
        'Label50
        '
        resources.ApplyResources(Me.Label50, "Label50")
        Me.Label50.Name = "Label50"
        '
        'Label51
        '
        resources.ApplyResources(Me.Label51, "Label51")
        Me.Label51.Name = "Label51"
        '
        'TabPage18
        '
        resources.ApplyResources(Me.TabPage18, "TabPage18")
        Me.TabPage18.Controls.Add(Me.GroupBox33)
        Me.TabPage18.Controls.Add(Me.GroupBox34)
        Me.TabPage18.Name = "TabPage18"
        Me.TabPage18.UseVisualStyleBackColor = True
        '
        'GroupBox33
        '
        resources.ApplyResources(Me.GroupBox33, "GroupBox33")
        Me.GroupBox33.Controls.Add(Me.RadioButton31)
        Me.GroupBox33.Controls.Add(Me.RadioButton32)
        Me.GroupBox33.Name = "GroupBox33"
        Me.GroupBox33.TabStop = False
        '
        'RadioButton31
        '
        resources.ApplyResources(Me.RadioButton31, "RadioButton31")
        Me.RadioButton31.Checked = True
        Me.RadioButton31.Name = "RadioButton31"
        Me.RadioButton31.TabStop = True
        Me.RadioButton31.UseVisualStyleBackColor = True
        '
        'RadioButton32
        '
        resources.ApplyResources(Me.RadioButton32, "RadioButton32")
        Me.RadioButton32.Name = "RadioButton32"
        Me.RadioButton32.UseVisualStyleBackColor = True
        '
        'GroupBox34
        '
        resources.ApplyResources(Me.GroupBox34, "GroupBox34")
        Me.GroupBox34.Controls.Add(Me.ComboBox38)
        Me.GroupBox34.Controls.Add(Me.TextBox11)
        Me.GroupBox34.Controls.Add(Me.Label52)
        Me.GroupBox34.Controls.Add(Me.Label53)
        Me.GroupBox34.Controls.Add(Me.ComboBox39)
        Me.GroupBox34.Controls.Add(Me.Label54)
        Me.GroupBox34.Name = "GroupBox34"
        Me.GroupBox34.TabStop = False
        '
        'ComboBox38
        '
        resources.ApplyResources(Me.ComboBox38, "ComboBox38")
        Me.ComboBox38.FormattingEnabled = True
        Me.ComboBox38.Name = "ComboBox38"
        '
        'TextBox11
        '
        resources.ApplyResources(Me.TextBox11, "TextBox11")
        Me.TextBox11.Name = "TextBox11"
        '
        'Label52
        '
        resources.ApplyResources(Me.Label52, "Label52")
        Me.Label52.Name = "Label52"
        '
        'Label53
        '
        resources.ApplyResources(Me.Label53, "Label53")
        Me.Label53.Name = "Label53"
        '
        'ComboBox39
        '
        resources.ApplyResources(Me.ComboBox39, "ComboBox39")
        Me.ComboBox39.FormattingEnabled = True
        Me.ComboBox39.Name = "ComboBox39"
        '
        'Label54
        '
        resources.ApplyResources(Me.Label54, "Label54")
        Me.Label54.Name = "Label54"
        '
        'Label62
        '
        resources.ApplyResources(Me.Label62, "Label62")
        Me.Label62.Name = "Label62"
        '
        'GroupLikeButton
        '
        resources.ApplyResources(Me.GroupLikeButton, "GroupLikeButton")
        Me.GroupLikeButton.Controls.Add(Me.FacebookLikeBtnShareChk)
        Me.GroupLikeButton.Controls.Add(Me.FacebookLikeBtnTypeCombo)
        Me.GroupLikeButton.Controls.Add(Me.FacebookLikeBtnLbl4)
        Me.GroupLikeButton.Controls.Add(Me.FacebookLikeBtnOr)
        Me.GroupLikeButton.Controls.Add(Me.FacebookLikeBtnChk)
        Me.GroupLikeButton.Controls.Add(Me.FacebookLikeBtnLbl)
        Me.GroupLikeButton.Controls.Add(Me.FacebookLikeBtnTxt)
        Me.GroupLikeButton.Name = "GroupLikeButton"
        Me.GroupLikeButton.TabStop = False
        '
        'FacebookLikeBtnShareChk
        '
        resources.ApplyResources(Me.FacebookLikeBtnShareChk, "FacebookLikeBtnShareChk")
        Me.FacebookLikeBtnShareChk.Name = "FacebookLikeBtnShareChk"
        Me.FacebookLikeBtnShareChk.UseVisualStyleBackColor = True
        '
        'FacebookLikeBtnTypeCombo
        '
        resources.ApplyResources(Me.FacebookLikeBtnTypeCombo, "FacebookLikeBtnTypeCombo")
        Me.FacebookLikeBtnTypeCombo.FormattingEnabled = True
        Me.FacebookLikeBtnTypeCombo.Name = "FacebookLikeBtnTypeCombo"
        '
        'FacebookLikeBtnLbl4
        '
        resources.ApplyResources(Me.FacebookLikeBtnLbl4, "FacebookLikeBtnLbl4")
        Me.FacebookLikeBtnLbl4.Name = "FacebookLikeBtnLbl4"
        '
        'FacebookLikeBtnOr
        '
        resources.ApplyResources(Me.FacebookLikeBtnOr, "FacebookLikeBtnOr")
        Me.FacebookLikeBtnOr.Name = "FacebookLikeBtnOr"
        '
        'FacebookLikeBtnChk
        '
        resources.ApplyResources(Me.FacebookLikeBtnChk, "FacebookLikeBtnChk")
        Me.FacebookLikeBtnChk.Name = "FacebookLikeBtnChk"
        Me.FacebookLikeBtnChk.UseVisualStyleBackColor = True
        '
        'FacebookLikeBtnLbl
        '
        resources.ApplyResources(Me.FacebookLikeBtnLbl, "FacebookLikeBtnLbl")
        Me.FacebookLikeBtnLbl.Name = "FacebookLikeBtnLbl"
        '
        'FacebookLikeBtnTxt
        '
        resources.ApplyResources(Me.FacebookLikeBtnTxt, "FacebookLikeBtnTxt")
        Me.FacebookLikeBtnTxt.Name = "FacebookLikeBtnTxt"
        '
        'GroupRecommendButton
        '
        resources.ApplyResources(Me.GroupRecommendButton, "GroupRecommendButton")
        Me.GroupRecommendButton.Controls.Add(Me.RecommendShowFriendsFacesCheckBox)
        Me.GroupRecommendButton.Controls.Add(Me.RecommendShareButtonCheckBox)
        Me.GroupRecommendButton.Controls.Add(Me.RecommendTypeComboBox)
        Me.GroupRecommendButton.Controls.Add(Me.Label1)
        Me.GroupRecommendButton.Controls.Add(Me.Label2)
        Me.GroupRecommendButton.Controls.Add(Me.RecommendThisPageCheckbox)
        Me.GroupRecommendButton.Controls.Add(Me.Label3)
        Me.GroupRecommendButton.Controls.Add(Me.RecommendURLTextBox)
        Me.GroupRecommendButton.Name = "GroupRecommendButton"
        Me.GroupRecommendButton.TabStop = False
        '
        'RecommendShowFriendsFacesCheckBox
        '
        resources.ApplyResources(Me.RecommendShowFriendsFacesCheckBox, "RecommendShowFriendsFacesCheckBox")
        Me.RecommendShowFriendsFacesCheckBox.Name = "RecommendShowFriendsFacesCheckBox"
        Me.RecommendShowFriendsFacesCheckBox.UseVisualStyleBackColor = True
        '
        'RecommendShareButtonCheckBox
        '
        resources.ApplyResources(Me.RecommendShareButtonCheckBox, "RecommendShareButtonCheckBox")
        Me.RecommendShareButtonCheckBox.Name = "RecommendShareButtonCheckBox"
        Me.RecommendShareButtonCheckBox.UseVisualStyleBackColor = True
        '
        'RecommendTypeComboBox
        '
        resources.ApplyResources(Me.RecommendTypeComboBox, "RecommendTypeComboBox")
        Me.RecommendTypeComboBox.FormattingEnabled = True
        Me.RecommendTypeComboBox.Name = "RecommendTypeComboBox"
        '
        'Label1
        '
        resources.ApplyResources(Me.Label1, "Label1")
        Me.Label1.Name = "Label1"
        '
        'Label2
        '
        resources.ApplyResources(Me.Label2, "Label2")
        Me.Label2.Name = "Label2"
        '
        'RecommendThisPageCheckbox
        '
        resources.ApplyResources(Me.RecommendThisPageCheckbox, "RecommendThisPageCheckbox")
        Me.RecommendThisPageCheckbox.Name = "RecommendThisPageCheckbox"
        Me.RecommendThisPageCheckbox.UseVisualStyleBackColor = True
        '
        'Label3
        '
        resources.ApplyResources(Me.Label3, "Label3")
        Me.Label3.Name = "Label3"
        '
        'RecommendURLTextBox
        '
        resources.ApplyResources(Me.RecommendURLTextBox, "RecommendURLTextBox")
        Me.RecommendURLTextBox.Name = "RecommendURLTextBox"
        '
        'GroupCommentBox
        '
        resources.ApplyResources(Me.GroupCommentBox, "GroupCommentBox")
        Me.GroupCommentBox.Controls.Add(Me.FacebookCommentBoxNumberLbl)
        Me.GroupCommentBox.Controls.Add(Me.FacebookCommentNumberTxt)
        Me.GroupCommentBox.Controls.Add(Me.OrLbl2)
        Me.GroupCommentBox.Controls.Add(Me.FacebookCommentBoxChk)
        Me.GroupCommentBox.Controls.Add(Me.FacebookCommentBoxLbl)
        Me.GroupCommentBox.Controls.Add(Me.FacebookCommentBoxTxt)
        Me.GroupCommentBox.Name = "GroupCommentBox"
        Me.GroupCommentBox.TabStop = False
        '
        'FacebookCommentBoxNumberLbl
        '
        resources.ApplyResources(Me.FacebookCommentBoxNumberLbl, "FacebookCommentBoxNumberLbl")
        Me.FacebookCommentBoxNumberLbl.Name = "FacebookCommentBoxNumberLbl"
        '
        'FacebookCommentNumberTxt
        '
        resources.ApplyResources(Me.FacebookCommentNumberTxt, "FacebookCommentNumberTxt")
        Me.FacebookCommentNumberTxt.Name = "FacebookCommentNumberTxt"
        '
        'OrLbl2
        '
        resources.ApplyResources(Me.OrLbl2, "OrLbl2")
        Me.OrLbl2.Name = "OrLbl2"
        '
        'FacebookCommentBoxChk
        '
        resources.ApplyResources(Me.FacebookCommentBoxChk, "FacebookCommentBoxChk")
        Me.FacebookCommentBoxChk.Name = "FacebookCommentBoxChk"
        Me.FacebookCommentBoxChk.UseVisualStyleBackColor = True
        '
        'FacebookCommentBoxLbl
        '
        resources.ApplyResources(Me.FacebookCommentBoxLbl, "FacebookCommentBoxLbl")
        Me.FacebookCommentBoxLbl.Name = "FacebookCommentBoxLbl"
        '
        'FacebookCommentBoxTxt
        '
        resources.ApplyResources(Me.FacebookCommentBoxTxt, "FacebookCommentBoxTxt")
        Me.FacebookCommentBoxTxt.Name = "FacebookCommentBoxTxt"
        '
        'LmTabGeneral1
        '
        resources.ApplyResources(Me.LmTabGeneral1, "LmTabGeneral1")
        CType(Me.LmTabGeneral1, System.Windows.Forms.Control).Name = "LmTabGeneral1"
        '
        'lmShadowLine1
        '
        resources.ApplyResources(Me.lmShadowLine1, "lmShadowLine1")
        CType(Me.lmShadowLine1, System.Windows.Forms.Control).Name = "lmShadowLine1"
        '
        'label8
        '
        resources.ApplyResources(Me.label8, "label8")
        Me.label8.Name = "label8"
        '
        'TabFacebook
        '
        resources.ApplyResources(Me, "$this")
        Me.Controls.Add(Me.lmShadowLine1)
        Me.Controls.Add(Me.label8)
        Me.Controls.Add(Me.GroupType)
        Me.Controls.Add(Me.displaycbo)
        Me.Controls.Add(Me.GroupRecommendButton)
        Me.Controls.Add(Me.GroupLikeButton)
        Me.Controls.Add(Me.GroupCommentBox)
        Me.Name = "TabFacebook"
        Me.GroupType.ResumeLayout(False)
        Me.GroupType.PerformLayout()
        Me.TabPage9.ResumeLayout(False)
        Me.TabPage9.PerformLayout()
        Me.TabPage10.ResumeLayout(False)
        Me.GroupBox5.ResumeLayout(False)
        Me.GroupBox5.PerformLayout()
        Me.GroupBox13.ResumeLayout(False)
        Me.GroupBox13.PerformLayout()
        Me.GroupBox14.ResumeLayout(False)
        Me.GroupBox14.PerformLayout()
        Me.TabPage11.ResumeLayout(False)
        Me.GroupBox15.ResumeLayout(False)
        Me.GroupBox15.PerformLayout()
        Me.GroupBox16.ResumeLayout(False)
        Me.GroupBox16.PerformLayout()
        Me.GroupBox17.ResumeLayout(False)
        Me.GroupBox17.PerformLayout()
        Me.GroupBox18.ResumeLayout(False)
        Me.GroupBox18.PerformLayout()
        Me.TabPage12.ResumeLayout(False)
        Me.GroupBox19.ResumeLayout(False)
        Me.GroupBox19.PerformLayout()
        Me.GroupBox21.ResumeLayout(False)
        Me.GroupBox21.PerformLayout()
        Me.TabPage13.ResumeLayout(False)
        Me.GroupBox22.ResumeLayout(False)
        Me.GroupBox22.PerformLayout()
        Me.GroupBox23.ResumeLayout(False)
        Me.GroupBox23.PerformLayout()
        Me.TabPage14.ResumeLayout(False)
        Me.GroupBox24.ResumeLayout(False)
        Me.GroupBox24.PerformLayout()
        Me.GroupBox25.ResumeLayout(False)
        Me.GroupBox25.PerformLayout()
        Me.TabPage15.ResumeLayout(False)
        Me.GroupBox26.ResumeLayout(False)
        Me.GroupBox26.PerformLayout()
        Me.GroupBox27.ResumeLayout(False)
        Me.GroupBox27.PerformLayout()
        Me.TabPage16.ResumeLayout(False)
        Me.GroupBox28.ResumeLayout(False)
        Me.GroupBox28.PerformLayout()
        Me.GroupBox29.ResumeLayout(False)
        Me.GroupBox29.PerformLayout()
        Me.GroupBox30.ResumeLayout(False)
        Me.GroupBox30.PerformLayout()
        Me.TabPage17.ResumeLayout(False)
        Me.GroupBox31.ResumeLayout(False)
        Me.GroupBox31.PerformLayout()
        Me.GroupBox32.ResumeLayout(False)
        Me.GroupBox32.PerformLayout()
        Me.TabPage18.ResumeLayout(False)
        Me.GroupBox33.ResumeLayout(False)
        Me.GroupBox33.PerformLayout()
        Me.GroupBox34.ResumeLayout(False)
        Me.GroupBox34.PerformLayout()
        Me.GroupLikeButton.ResumeLayout(False)
        Me.GroupLikeButton.PerformLayout()
        Me.GroupRecommendButton.ResumeLayout(False)
        Me.GroupRecommendButton.PerformLayout()
        Me.GroupCommentBox.ResumeLayout(False)
        Me.GroupCommentBox.PerformLayout()
        CType(Me.FacebookCommentNumberTxt, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()
    End Sub

    Friend WithEvents CommentBoxSel As System.Windows.Forms.RadioButton
    Friend WithEvents LikeButtonSel As System.Windows.Forms.RadioButton
    Friend WithEvents GroupLikeButton As System.Windows.Forms.GroupBox
    Friend WithEvents GroupCommentBox As System.Windows.Forms.GroupBox
    Friend WithEvents FacebookLikeBtnTxt As System.Windows.Forms.TextBox
    Friend WithEvents FacebookLikeBtnLbl As System.Windows.Forms.Label
    Friend WithEvents FacebookLikeBtnChk As System.Windows.Forms.CheckBox
    Friend WithEvents FacebookLikeBtnOr As System.Windows.Forms.Label
    Friend WithEvents OrLbl2 As System.Windows.Forms.Label
    Friend WithEvents FacebookCommentBoxChk As System.Windows.Forms.CheckBox
    Friend WithEvents FacebookCommentBoxLbl As System.Windows.Forms.Label
    Friend WithEvents FacebookCommentBoxTxt As System.Windows.Forms.TextBox
    Friend WithEvents FacebookLikeBtnTypeCombo As System.Windows.Forms.ComboBox
    Friend WithEvents FacebookLikeBtnLbl4 As System.Windows.Forms.Label
    Friend WithEvents FacebookLikeBtnShareChk As System.Windows.Forms.CheckBox
    Friend WithEvents FacebookCommentNumberTxt As System.Windows.Forms.NumericUpDown
    Friend WithEvents FacebookCommentBoxNumberLbl As System.Windows.Forms.Label
    Friend WithEvents RecommendButtonSel As System.Windows.Forms.RadioButton
    Friend WithEvents GroupRecommendButton As System.Windows.Forms.GroupBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents RecommendThisPageCheckbox As System.Windows.Forms.CheckBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents RecommendURLTextBox As System.Windows.Forms.TextBox
    Friend WithEvents RecommendShareButtonCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents RecommendTypeComboBox As System.Windows.Forms.ComboBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents RecommendShowFriendsFacesCheckBox As System.Windows.Forms.CheckBox
    Private WithEvents lmShadowLine1 As LMUtilRes11.LMShadowLine
    Private WithEvents label8 As System.Windows.Forms.Label

    Friend WithEvents GroupType As System.Windows.Forms.GroupBox
    Friend WithEvents LmTabGeneral1 As LMWebCreatorKernelRes11.LMTabGeneral
    Friend WithEvents displaycbo As System.Windows.Forms.ComboBox
    Friend WithEvents TabPage9 As System.Windows.Forms.TabPage
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents Label28 As System.Windows.Forms.Label
    Friend WithEvents ComboBox19 As System.Windows.Forms.ComboBox
    Friend WithEvents TabPage10 As System.Windows.Forms.TabPage
    Friend WithEvents GroupBox5 As System.Windows.Forms.GroupBox
    Friend WithEvents ComboBox20 As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBox21 As System.Windows.Forms.ComboBox
    Friend WithEvents UcLibColorCombo2 As LMWebCreatorKernelRes11.UCLibColorCombo
    Friend WithEvents GroupBox13 As System.Windows.Forms.GroupBox
    Friend WithEvents RadioButton7 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton8 As System.Windows.Forms.RadioButton
    Friend WithEvents CheckBox3 As System.Windows.Forms.CheckBox
    Friend WithEvents Label29 As System.Windows.Forms.Label
    Friend WithEvents CheckBox4 As System.Windows.Forms.CheckBox
    Friend WithEvents ComboBox22 As System.Windows.Forms.ComboBox
    Friend WithEvents CheckBox5 As System.Windows.Forms.CheckBox
    Friend WithEvents TextBox6 As System.Windows.Forms.TextBox
    Friend WithEvents CheckBox6 As System.Windows.Forms.CheckBox
    Friend WithEvents Label30 As System.Windows.Forms.Label
    Friend WithEvents Label31 As System.Windows.Forms.Label
    Friend WithEvents Label32 As System.Windows.Forms.Label
    Friend WithEvents Label33 As System.Windows.Forms.Label
    Friend WithEvents ComboBox23 As System.Windows.Forms.ComboBox
    Friend WithEvents GroupBox14 As System.Windows.Forms.GroupBox
    Friend WithEvents RadioButton9 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton10 As System.Windows.Forms.RadioButton
    Friend WithEvents TabPage11 As System.Windows.Forms.TabPage
    Friend WithEvents GroupBox15 As System.Windows.Forms.GroupBox
    Friend WithEvents RadioButton11 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton12 As System.Windows.Forms.RadioButton
    Friend WithEvents GroupBox16 As System.Windows.Forms.GroupBox
    Friend WithEvents Label34 As System.Windows.Forms.Label
    Friend WithEvents ComboBox24 As System.Windows.Forms.ComboBox
    Friend WithEvents GroupBox17 As System.Windows.Forms.GroupBox
    Friend WithEvents RadioButton13 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton14 As System.Windows.Forms.RadioButton
    Friend WithEvents Label35 As System.Windows.Forms.Label
    Friend WithEvents ComboBox25 As System.Windows.Forms.ComboBox
    Friend WithEvents TextBox7 As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox18 As System.Windows.Forms.GroupBox
    Friend WithEvents RadioButton15 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton16 As System.Windows.Forms.RadioButton
    Friend WithEvents Label36 As System.Windows.Forms.Label
    Friend WithEvents TextBox8 As System.Windows.Forms.TextBox
    Friend WithEvents Label37 As System.Windows.Forms.Label
    Friend WithEvents Label38 As System.Windows.Forms.Label
    Friend WithEvents ComboBox26 As System.Windows.Forms.ComboBox
    Friend WithEvents TabPage12 As System.Windows.Forms.TabPage
    Friend WithEvents GroupBox19 As System.Windows.Forms.GroupBox
    Friend WithEvents RadioButton17 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton18 As System.Windows.Forms.RadioButton
    Friend WithEvents GroupBox21 As System.Windows.Forms.GroupBox
    Friend WithEvents ComboBox27 As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBox28 As System.Windows.Forms.ComboBox
    Friend WithEvents Label39 As System.Windows.Forms.Label
    Friend WithEvents TextBox9 As System.Windows.Forms.TextBox
    Friend WithEvents ComboBox29 As System.Windows.Forms.ComboBox
    Friend WithEvents Label40 As System.Windows.Forms.Label
    Friend WithEvents Label41 As System.Windows.Forms.Label
    Friend WithEvents Label42 As System.Windows.Forms.Label
    Friend WithEvents TabPage13 As System.Windows.Forms.TabPage
    Friend WithEvents GroupBox22 As System.Windows.Forms.GroupBox
    Friend WithEvents RadioButton19 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton20 As System.Windows.Forms.RadioButton
    Friend WithEvents GroupBox23 As System.Windows.Forms.GroupBox
    Friend WithEvents ComboBox30 As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBox31 As System.Windows.Forms.ComboBox
    Friend WithEvents Label43 As System.Windows.Forms.Label
    Friend WithEvents Label44 As System.Windows.Forms.Label
    Friend WithEvents TabPage14 As System.Windows.Forms.TabPage
    Friend WithEvents GroupBox24 As System.Windows.Forms.GroupBox
    Friend WithEvents RadioButton21 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton22 As System.Windows.Forms.RadioButton
    Friend WithEvents GroupBox25 As System.Windows.Forms.GroupBox
    Friend WithEvents ComboBox32 As System.Windows.Forms.ComboBox
    Friend WithEvents Label45 As System.Windows.Forms.Label
    Friend WithEvents TabPage15 As System.Windows.Forms.TabPage
    Friend WithEvents GroupBox26 As System.Windows.Forms.GroupBox
    Friend WithEvents RadioButton23 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton24 As System.Windows.Forms.RadioButton
    Friend WithEvents GroupBox27 As System.Windows.Forms.GroupBox
    Friend WithEvents ComboBox33 As System.Windows.Forms.ComboBox
    Friend WithEvents Label46 As System.Windows.Forms.Label
    Friend WithEvents TabPage16 As System.Windows.Forms.TabPage
    Friend WithEvents GroupBox28 As System.Windows.Forms.GroupBox
    Friend WithEvents RadioButton25 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton26 As System.Windows.Forms.RadioButton
    Friend WithEvents GroupBox29 As System.Windows.Forms.GroupBox
    Friend WithEvents ComboBox34 As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBox35 As System.Windows.Forms.ComboBox
    Friend WithEvents GroupBox30 As System.Windows.Forms.GroupBox
    Friend WithEvents RadioButton27 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton28 As System.Windows.Forms.RadioButton
    Friend WithEvents TextBox10 As System.Windows.Forms.TextBox
    Friend WithEvents Label47 As System.Windows.Forms.Label
    Friend WithEvents Label48 As System.Windows.Forms.Label
    Friend WithEvents Label49 As System.Windows.Forms.Label
    Friend WithEvents TabPage17 As System.Windows.Forms.TabPage
    Friend WithEvents GroupBox31 As System.Windows.Forms.GroupBox
    Friend WithEvents RadioButton29 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton30 As System.Windows.Forms.RadioButton
    Friend WithEvents GroupBox32 As System.Windows.Forms.GroupBox
    Friend WithEvents ComboBox36 As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBox37 As System.Windows.Forms.ComboBox
    Friend WithEvents Label50 As System.Windows.Forms.Label
    Friend WithEvents Label51 As System.Windows.Forms.Label
    Friend WithEvents TabPage18 As System.Windows.Forms.TabPage
    Friend WithEvents GroupBox33 As System.Windows.Forms.GroupBox
    Friend WithEvents RadioButton31 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton32 As System.Windows.Forms.RadioButton
    Friend WithEvents GroupBox34 As System.Windows.Forms.GroupBox
    Friend WithEvents ComboBox38 As System.Windows.Forms.ComboBox
    Friend WithEvents TextBox11 As System.Windows.Forms.TextBox
    Friend WithEvents Label52 As System.Windows.Forms.Label
    Friend WithEvents Label53 As System.Windows.Forms.Label
    Friend WithEvents ComboBox39 As System.Windows.Forms.ComboBox
    Friend WithEvents Label54 As System.Windows.Forms.Label
    Friend WithEvents Label62 As System.Windows.Forms.Label
    Friend WithEvents ImageUtilList As System.Windows.Forms.ImageList
End Class
