Imports System.ComponentModel
Imports System.Windows.Forms
Imports System.Drawing.Design
Imports System.Windows.Forms.Design
Imports System.ComponentModel.Design

''' <summary>
''' Use this class to create a custom property editor.
''' This class consist of the base code to make a custom property editor.
''' </summary>
''' <remarks>Example Usage of this class can be seen in the <see cref="SurfaceAnalysis.MeasurementOutputEditor">MeasurementOutputEditor</see>.</remarks>
Public MustInherit Class PropertyEditorBase
    Inherits UITypeEditor

    ''' <summary>
    ''' IEditorService can be used to trigger events from the UI editor.
    ''' </summary>
    Protected IEditorService As IWindowsFormsEditorService
    ''' <summary>
    ''' Use When the property requires more than a Simple Ellipse with a modal dialog.
    ''' Ej. You are editing a DataGridView and you wish to be able to modify the values
    ''' </summary>
    ''' <param name="PropertyName">Property Name to be assigned to the control</param>
    ''' <param name="CurrentValue">Current property value</param>
    ''' <returns>Control to be place in the property content</returns>
    ''' <remarks>PropertyGrid requires a Control to display a drop down. In cases,
    ''' in which you wish to a Control will represent the property value, it must be returned here.
    ''' This function is first call after the TypeConverter function EditValue().
    ''' <example>
    ''' <code>
    ''' Private MyControl As New Control
    ''' 
    ''' Protected Overrides Function GetEditControl(ByVal PropertyName As String, ByVal CurrentValue As Object) As System.Windows.Forms.Control
    '''        Return MyControl
    '''    End Function
    ''' </code>
    ''' </example>
    ''' </remarks>
    Protected MustOverride Function GetEditControl(ByVal PropertyName As String, ByVal CurrentValue As Object) As Control
    ''' <summary>
    ''' This function is called at the end of editing when Editing Ends .
    ''' When pressing Enter, while editing then this function is called first.
    ''' </summary>
    ''' <param name="EditControl">Return of <see cref="PropertyEditorBase.GetEditControl">GetEditControl</see> </param>
    ''' <param name="PropertyName">Name of Property being edited</param>
    ''' <param name="OldValue">Current Value of Property before it is changed </param>
    ''' <returns>New Value to be assigned to Property </returns>
    ''' <remarks>This will be called only if <see cref="PropertyEditorBase.GetEditControl">GetEditControl</see> returned a Control.
    ''' This function is called immediately after a like called from function <see cref="PropertyEditorBase.EditValue">EditValue</see>
    ''' with return value of GetEditControl() assigned to EditControl variable.
    ''' <example>
    ''' <code>
    ''' Protected Overrides Function GetEditedValue(ByVal EditControl As Windows.Forms.Control, ByVal PropertyName As String, ByVal OldValue As Object) As Object
    '''        Me.CloseDropDownWindow()
    '''        Return MyControl
    '''    End Function
    ''' </code></example></remarks>
    Protected MustOverride Function GetEditedValue(ByVal EditControl As Control, ByVal PropertyName As String, ByVal OldValue As Object) As Object

    ''' <summary>
    ''' Set the edit control
    ''' </summary>
    Private WithEvents m_EditControl As Control
    ''' <summary>
    ''' Set by the PreviewKeyDown handler on the edit control, and cleared before each edit is
    ''' shown.
    ''' </summary>
    Private m_EscapePressed As Boolean

    ''' <overloads>
    ''' Overloads function to specify at what time or conditions the control should contain 
    ''' more than ellipse button which opens a modal dialog.
    ''' </overloads>
    ''' <param name="context">provides a format context</param>
    ''' <returns>Whether the control is modal</returns>
    Public Overrides Function GetEditStyle(ByVal context As ITypeDescriptorContext) As UITypeEditorEditStyle
        ' Calls GetEditControl only to look at its type. A Form means a modal ellipsis button. Any
        ' failure, such as a missing context or descriptor, falls back to DropDown.
        Try
            Dim mEditControl As Control = Me.GetEditControl(context.PropertyDescriptor.Name, context.PropertyDescriptor.GetValue(context.Instance))
            If TypeOf mEditControl Is Form Then
                Return UITypeEditorEditStyle.Modal
            End If
        Catch
        End Try
        Return UITypeEditorEditStyle.DropDown

    End Function

    ''' <summary>
    ''' Edit the Value of a property.
    ''' It will utilize <see cref="PropertyEditorBase.GetEditControl">GetEditControl</see> to get
    ''' a custom control and the <see cref="PropertyEditorBase.GetEditedValue">GetEditedValue</see> will be
    ''' call at the end of editing.
    ''' </summary>
    ''' <param name="context">Context of an objects property is perspective from the grid</param>
    ''' <param name="provider">provides a service context and window services </param>
    ''' <param name="value">value being edited</param>
    ''' <returns>New value of Objects Property</returns>
    ''' <seealso cref="GetEditControl"/>
    ''' <seealso cref="GetEditedValue"/>
    Public Overrides Function EditValue(ByVal context As ITypeDescriptorContext, ByVal provider As IServiceProvider, ByVal value As Object) As Object
        ' Exceptions during editing are swallowed, and the value then comes from the base editor.
        Try
            If context IsNot Nothing AndAlso provider IsNot Nothing Then
                ' With no editor service available, no control is shown and the base editor
                ' supplies the result.
                IEditorService = CType(provider.GetService(GetType(System.Windows.Forms.Design.IWindowsFormsEditorService)), IWindowsFormsEditorService)
                If IEditorService IsNot Nothing Then
                    Dim sPropertyName As String = context.PropertyDescriptor.Name
                    m_EditControl = Me.GetEditControl(sPropertyName, value)
                    If m_EditControl IsNot Nothing Then
                        ' Reset on every edit so that an Escape from an earlier session does not
                        ' cancel this one.
                        m_EscapePressed = False
                        If TypeOf m_EditControl Is Form Then
                            ' ShowDialog and DropDownControl both block until the dialog or
                            ' drop-down closes. Only after that is the Escape flag read.
                            IEditorService.ShowDialog(CType(m_EditControl, Form))
                        Else
                            IEditorService.DropDownControl(m_EditControl)
                        End If

                        ' Escape discards the edit. The original value is returned and
                        ' GetEditedValue is never called.
                        If m_EscapePressed Then
                            Return value
                        End If
                        ' GetEditedValue runs only when a control was returned and Escape was not
                        ' pressed.
                        Return GetEditedValue(m_EditControl, sPropertyName, value)
                    End If
                End If
            End If
        Catch ex As Exception
        End Try
        Return MyBase.EditValue(context, provider, value)
    End Function
    ''' <summary>
    ''' Should not be used unless in <see cref="GetEditedValue">GetEditedValue</see> to close a window
    ''' </summary>
    Function GetIWindowsFormsEditorService() As IWindowsFormsEditorService
        ' This is the service captured by the latest EditValue call. It is Nothing until the first
        ' edit obtains one.
        Return IEditorService
    End Function
    ''' <summary>
    ''' Only to be used in <see cref="GetEditedValue">GetEditedValue</see>
    ''' </summary>
    Sub CloseDropDownWindow()
        ' Does nothing before EditValue has obtained a service.
        If IEditorService IsNot Nothing Then IEditorService.CloseDropDown()
    End Sub

    ''' <summary>
    ''' Because m_EditControl is declared WithEvents, this handler moves to whichever control is
    ''' assigned in EditValue.
    ''' </summary>
    Private Sub m_EditControl_PreviewKeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.PreviewKeyDownEventArgs) Handles m_EditControl.PreviewKeyDown
        If e.KeyCode = Keys.Escape Then
            m_EscapePressed = True
        End If
    End Sub
End Class
