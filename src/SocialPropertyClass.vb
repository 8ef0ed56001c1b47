Imports LMWebCreatorKernelRes11
Imports KernelManageObject
Imports LMHypKernelWrp11

Public Class SocialPropertyClass
    Inherits ClassBasePropertiesObject
    ' Class utilisée pour le Social
    ' Contient juste les props par défaut de la class mère

    ' Objet social utilisé par la class
    Dim m_Social As OBJFacebook = Nothing

    ' Constructeur
    ' Avec juste les props par défaut
    Public Sub New(ByVal objet As CLMObject, ByVal manobjet As CLMManageObject)
        MyBase.New()                                ' Init classe parent

        MyBase.SetObjectBase(objet)                 ' Passe l'object VALNORO
        ' The manager passed in must be an OBJFacebook, or this assignment throws.
        m_Social = manobjet

    End Sub

    ' Surcharge la prop kernel base
    <ComponentModel.Browsable(False)> _
    Public Shadows ReadOnly Property Link() As CLink
        Get
            ' Shadowing with Browsable(False) keeps the inherited link out of the property
            ' grid while still reading the base value.
            Return MyBase.Link
        End Get
    End Property

    ' Surcharge la prop kernel base
    <ComponentModel.Browsable(False)> _
    Public Shadows ReadOnly Property ToolTip() As String
        Get
            Return MyBase.ToolTip
        End Get
    End Property

    ' Surcharge la prop kernel base
    <ComponentModel.Browsable(False)> _
    Public Shadows ReadOnly Property RollOver() As String
        Get
            Return MyBase.RollOver
        End Get
    End Property

    ' Surcharge la prop kernel base
    <ComponentModel.Browsable(False)> _
    Public Shadows ReadOnly Property Event_Action() As String
        Get
            Return MyBase.Event_Action
        End Get
    End Property

    ''' <summary>
    ''' Also hidden from the property grid.
    ''' </summary>
    <ComponentModel.Browsable(False)> _
    Public Property Code() As String
        Get
            Return m_Social.m_socialobj
        End Get
        Set(ByVal Value As String)
            Try
                ' The undo step is saved before the new code is stored, so undo restores the
                ' previous code. If saving it fails, the code is left unchanged and no error
                ' reaches the caller.
                m_kernel.PushUndoModifyObject(m_object, True)
                m_Social.m_socialobj = Value
            Catch
            End Try
        End Set
    End Property


End Class
