Imports System.ComponentModel
Imports System.Windows.Forms.Design
Imports LMWebCreatorKernelRes11

''' <summary>
''' These tests drive SocialPropertyClass as the property grid would, including its drop-down code
''' editor with a simulated user.
''' </summary>
Public Class PropertyTests
    Inherits HostTestBase

    <Fact>
    Public Sub GridHidesTheHostPropertiesYetEachReadsItsValue()
        Dim props As SocialPropertyClass = NewObject().GetPropertyClass()
        Dim grid As New PropertyGrid()
        props.m_propertygrid = grid
        grid.SelectedObject = props
        ' Only properties marked Browsable count as shown. All five names must be absent from that
        ' list, including Code.
        Dim shown = TypeDescriptor.GetProperties(props, {BrowsableAttribute.Yes})
        For Each name In {"Link", "ToolTip", "RollOver", "Event_Action", "Code"}
            Assert.Null(shown(name))
        Next
        Dim base As ClassBasePropertiesObject = props
        base.Link = New LMHypKernelWrp11.CLink()
        base.ToolTip = "tip"
        base.RollOver = "over"
        base.Event_Action = "act"
        ' Values set through the base class still read back through the derived class, so hiding
        ' them in the grid keeps their values. Code starts as "".
        Assert.Same(base.Link, props.Link)
        Assert.Equal({"tip", "over", "act", ""}, {props.ToolTip, props.RollOver, props.Event_Action, props.Code})
    End Sub

    <Fact>
    Public Sub SettingCodePushesOneUndoStepThenStoresTheText()
        Dim obj As OBJFacebook = NewObject()
        Dim props As SocialPropertyClass = obj.GetPropertyClass()
        ' The list is cleared here so that the one entry checked below comes from setting Code
        ' alone.
        Kernel.UndoPushed.Clear()
        props.Code = "<b>x</b>"
        ' The undo step records the wrapper before the text is stored in m_socialobj.
        Assert.Equal({obj.m_objectwrp}, Kernel.UndoPushed)
        Assert.Equal("<b>x</b>", obj.m_socialobj)
    End Sub

    <Fact>
    Public Sub EditorSetsCodeOnOkForOneOrSeveralObjectsAndCancelChangesNothing()
        Dim first As OBJFacebook = NewObject("first"), second As OBJFacebook = NewObject("second")
        Dim one As SocialPropertyClass = first.GetPropertyClass(), two As SocialPropertyClass = second.GetPropertyClass()
        one.m_propertygrid = New PropertyGrid()

        Dim user As New EditorUser(one, "typed", DialogResult.OK)
        ' EditValue returns the value it was given, not the typed text, and the dialog opens
        ' showing that value. The typed text goes straight into the object.
        Assert.Equal("old", New CSocialEditor().EditValue(user, user, "old"))
        Assert.Equal("old", user.Shown)
        Assert.Equal("typed", first.m_socialobj)
        ' One OK closes one undo mark and raises one modified event.
        Assert.Equal(1, Kernel.UndoClosed)
        Assert.Equal(1, Kernel.Modified)

        ' An array as the context instance makes one OK set Code on every object in it. A Nothing
        ' value opens the dialog with "".
        user = New EditorUser(New Object() {one, two}, "both", DialogResult.OK)
        Call New CSocialEditor().EditValue(user, user, Nothing)
        Assert.Equal("", user.Shown)
        Assert.Equal({"both", "both"}, {first.m_socialobj, second.m_socialobj})
        Assert.Equal(2, Kernel.UndoClosed)

        Kernel.UndoPushed.Clear()
        user = New EditorUser(New Object() {one, two}, "cancelled", DialogResult.Cancel)
        Call New CSocialEditor().EditValue(user, user, "both")
        Assert.Equal({"both", "both"}, {first.m_socialobj, second.m_socialobj})
        ' Cancel changes neither object, pushes no undo step, and leaves both counters at 2.
        Assert.Equal({2, 2, 0}, {Kernel.UndoClosed, Kernel.Modified, Kernel.UndoPushed.Count})
        Assert.Equal(UITypeEditorEditStyle.DropDown, New CSocialEditor().GetEditStyle(user))
    End Sub

    ''' <summary>
    ''' The grid's side of a drop-down edit: the context, the service provider and the editor
    ''' service, whose dialog is answered as a user would, by typing and pressing a button.
    ''' </summary>
    Private Class EditorUser
        Implements ITypeDescriptorContext, IWindowsFormsEditorService

        Private ReadOnly m_instance As Object, m_typed As String, m_answer As DialogResult
        Public Shown As String

        Public Sub New(ByVal instance As Object, ByVal typed As String, ByVal answer As DialogResult)
            m_instance = instance
            m_typed = typed
            m_answer = answer
        End Sub

        ''' <summary>
        ''' When the dialog appears, this records its text, types the answer and clicks OK or
        ''' Cancel. The modal ShowDialog then returns that button's result.
        ''' </summary>
        Public Function ShowDialog(ByVal dialog As Form) As DialogResult Implements IWindowsFormsEditorService.ShowDialog
            Dim editor As UCStringEditor = dialog
            AddHandler editor.Shown, Sub()
                                         Shown = editor.EditText
                                         editor.EditText = m_typed
                                         CType(If(m_answer = DialogResult.OK, editor.AcceptButton, editor.CancelButton), Button).PerformClick()
                                     End Sub
            Return editor.ShowDialog()
        End Function

        ''' <summary>
        ''' The same object serves every service type, so the editor finds its
        ''' IWindowsFormsEditorService here.
        ''' </summary>
        Public Function GetService(ByVal serviceType As Type) As Object Implements IServiceProvider.GetService
            Return Me
        End Function

        Public ReadOnly Property Instance As Object Implements ITypeDescriptorContext.Instance
            Get
                ' This is either one property object or an array of them, as the editor test
                ' passes.
                Return m_instance
            End Get
        End Property

        ''' <summary>
        ''' These members return Nothing, True or do nothing; only Instance, GetService and
        ''' ShowDialog carry the test.
        ''' </summary>
        Public ReadOnly Property Container As IContainer Implements ITypeDescriptorContext.Container
        Public ReadOnly Property PropertyDescriptor As PropertyDescriptor Implements ITypeDescriptorContext.PropertyDescriptor
        Public Sub OnComponentChanged() Implements ITypeDescriptorContext.OnComponentChanged
        End Sub
        Public Function OnComponentChanging() As Boolean Implements ITypeDescriptorContext.OnComponentChanging
            Return True
        End Function
        Public Sub CloseDropDown() Implements IWindowsFormsEditorService.CloseDropDown
        End Sub
        Public Sub DropDownControl(ByVal control As Control) Implements IWindowsFormsEditorService.DropDownControl
        End Sub
    End Class
End Class
