' Stand-in for the host editor's shared controls and property-grid base. The host program itself
' can't be had here: these are plain controls with the members that the plug-in uses.
Imports LMHypKernelWrp11

Namespace LMWebCreatorKernelRes11

    ''' <summary>Base of the objects that the host shows in its property grid.</summary>
    Public Class ClassBasePropertiesObject
        Public m_object As CLMObject
        Public m_kernel As CLMKernel
        Public m_propertygrid As PropertyGrid

        Public Sub SetObjectBase(ByVal objet As CLMObject)
            m_object = objet
            objet.GetKernel(m_kernel)
        End Sub

        Public Property Link As CLink
        Public Property ToolTip As String = ""
        Public Property RollOver As String = ""
        Public Property Event_Action As String = ""
    End Class

    ''' <summary>A small text dialog with OK and Cancel.</summary>
    Public Class UCStringEditor
        Inherits Form
        Public m_service As Design.IWindowsFormsEditorService
        Private ReadOnly m_text As New TextBox With {.Multiline = True, .Dock = DockStyle.Fill}

        Public Sub New(ByVal kernel As CLMKernel)
            Dim ok As New Button With {.Text = "OK", .DialogResult = DialogResult.OK, .Dock = DockStyle.Bottom}
            Dim cancel As New Button With {.Text = "Cancel", .DialogResult = DialogResult.Cancel, .Dock = DockStyle.Bottom}
            Controls.Add(m_text)
            Controls.Add(ok)
            Controls.Add(cancel)
            AcceptButton = ok
            CancelButton = cancel
            FormBorderStyle = FormBorderStyle.FixedToolWindow
            Size = New Size(300, 160)
        End Sub

        Public Property EditText As String
            Get
                Return m_text.Text
            End Get
            Set(ByVal value As String)
                m_text.Text = value
            End Set
        End Property
    End Class

    Public Class PositionDlgInPropertygrid
        ''' <summary>Places the dialog beside the grid.</summary>
        Public Sub Position(ByVal grid As PropertyGrid, ByVal dlg As Form)
            dlg.StartPosition = FormStartPosition.Manual
            dlg.Location = grid.PointToScreen(New Point(grid.Width, 0))
        End Sub
    End Class

    Public Class UCLibColorCombo
        Inherits UserControl
        Public Property CheckBoxTrans As Boolean
        Public Property ComboOffsetX As Integer
        Public Property Couleur As String
        Public Property HideTrans As Boolean
        Public Property LabelOffsetX As Integer
        Public Property NoPalette As Boolean
    End Class

    ''' <summary>The host's general tab: it shows the object's name and keeps its position flags.</summary>
    Public Class LMTabGeneral
        Inherits UserControl
        Public ReadOnly NameLabel As New Label With {.AutoSize = True, .Location = New Point(8, 8)}
        Public TabObject As CLMObject
        Public PositionFlags() As Boolean

        Public Sub New()
            Controls.Add(NameLabel)
        End Sub

        Public Sub Init(ByVal obj As CLMObject, ByVal name As String)
            TabObject = obj
            NameLabel.Text = name
        End Sub

        Public Sub InitTP(ByVal obj As CLMObject, ByVal ParamArray flags() As Boolean)
            TabObject = obj
            PositionFlags = flags
        End Sub
    End Class

End Namespace

Namespace LMUtilRes11

    Public Class LMShadowLine
        Inherits UserControl
    End Class

    Public Class VBHelpers
        ''' <summary>The host's set-up of a control tree; nothing to set up here.</summary>
        Public Shared Sub LMInitControls(ByVal controls As Control.ControlCollection, ByVal kernel As LMHypKernelWrp11.CLMKernel)
        End Sub
    End Class

End Namespace
