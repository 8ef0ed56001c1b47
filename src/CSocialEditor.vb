' Gives the property grid a drop-down editor for the Code text of one or more SocialPropertyClass
' objects. EditValue shows a UCStringEditor placed inside the grid and, on OK, writes the edited
' text to every selected object, then ends the undo mark and reports the change.
Imports System.ComponentModel
Imports System.Drawing.Design


Public Class CSocialEditor
	Inherits UITypeEditor
	''' <summary>
	''' 设置使用控件类型
	''' </summary>
	Public Overrides Function GetEditStyle(ByVal context As System.ComponentModel.ITypeDescriptorContext) As System.Drawing.Design.UITypeEditorEditStyle
		Return UITypeEditorEditStyle.DropDown

	End Function
	''' <summary>
	''' 调用编辑器
	''' </summary>
	Public Overrides Function EditValue(ByVal context As System.ComponentModel.ITypeDescriptorContext, ByVal provider As System.IServiceProvider, ByVal value As Object) As Object
		Dim prpObject As SocialPropertyClass
		Dim setting As String
		' With a multiple selection, Instance is an array: the first object supplies the kernel
		' and grid, and a Nothing value becomes an empty string.
		If TypeOf context.Instance Is Array Then
			Dim arrProperty As Array = CType(context.Instance, Array)
			prpObject = CType(arrProperty(0), SocialPropertyClass)
			If value Is Nothing Then setting = "" Else setting = CStr(value)
		Else
			prpObject = CType(context.Instance, SocialPropertyClass)
			setting = CStr(value)
		End If

		Dim edit_srv As Windows.Forms.Design.IWindowsFormsEditorService = _
			CType(provider.GetService(GetType(Windows.Forms.Design.IWindowsFormsEditorService)), System.Windows.Forms.Design.IWindowsFormsEditorService)
		Dim code_editor As LMWebCreatorKernelRes11.UCStringEditor = New LMWebCreatorKernelRes11.UCStringEditor(prpObject.m_kernel) With {.EditText = setting, .m_service = edit_srv}
		Dim pidp As New LMWebCreatorKernelRes11.PositionDlgInPropertygrid()
		pidp.Position(prpObject.m_propertygrid, code_editor)

		edit_srv.ShowDialog(code_editor)
		If code_editor.DialogResult = System.Windows.Forms.DialogResult.OK Then
			If TypeOf context.Instance Is Array Then
				Dim arrProperty As Array = CType(context.Instance, Array)
				For i As Integer = 0 To arrProperty.Length - 1
					CType(arrProperty(i), SocialPropertyClass).Code = code_editor.EditText
				Next
			Else
				prpObject.Code = code_editor.EditText
			End If
			' These calls run only when OK was pressed and only after all Code assignments are
			' done.
			prpObject.m_kernel.UndoPropertyMarkEnd(True)
			prpObject.m_kernel.ForceEventObjectModified()
		End If
		code_editor.Dispose()
		code_editor = Nothing
		' Returns the original value unchanged, since the Code setters above already applied the
		' new text.
		Return value


	End Function
End Class
