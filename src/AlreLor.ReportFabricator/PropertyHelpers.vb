Imports System.ComponentModel
Imports System.Drawing.Design
Imports System.Windows.Forms.Design

Namespace UI.PropertyGrid

    ''' <summary>
    ''' The editors below all open a modal window.
    ''' </summary>
    Public MustInherit Class ModalTypeEditor
        Inherits UITypeEditor

        ''' <summary>
        ''' Supplies modal property-grid editors: a folder picker, two connection-string editors and
        ''' an editor that opens a nested object in its own grid. The connection-string editors load
        ''' the current text into a provider-specific builder, so each key becomes a grid row, and
        ''' on OK they return the builder's rebuilt string. The connection-string and nested-object
        ''' editors both go through GridDialog.Show, which builds a new OK/Cancel form around a
        ''' PropertyGrid on every call. When the grid's host offers an IWindowsFormsEditorService,
        ''' the form is shown through that service instead of on its own.
        ''' </summary>
        Public Overrides Function GetEditStyle(context As ITypeDescriptorContext) As UITypeEditorEditStyle
            Return UITypeEditorEditStyle.Modal
        End Function
    End Class

    ''' <summary>
    ''' Picks a folder for a String property with a FolderBrowserDialog.
    ''' </summary>
    Public Class PropertyHelper_SelectFolder
        Inherits ModalTypeEditor

        ''' <summary>
        ''' A null or non-String value opens the dialog with an empty SelectedPath; OK returns the
        ''' chosen path, and any other result returns the incoming value, so Cancel leaves the
        ''' property as it was.
        ''' </summary>
        Public Overrides Function EditValue(context As ITypeDescriptorContext, provider As IServiceProvider, value As Object) As Object
            Using dlg As New FolderBrowserDialog With {.SelectedPath = If(TryCast(value, String), "")}
                If dlg.ShowDialog() = DialogResult.OK Then Return dlg.SelectedPath
            End Using
            Return value
        End Function
    End Class

    ''' <summary>
    ''' Edits a connection string through the builder of its provider in a property grid.
    ''' </summary>
    Public MustInherit Class ConnectionStringEditor
        Inherits ModalTypeEditor

        ''' <summary>
        ''' Both subclasses here return a new builder on every call, so no keys carry over from one
        ''' edit to the next.
        ''' </summary>
        Protected MustOverride Function CreateBuilder() As System.Data.Common.DbConnectionStringBuilder
        ''' <summary>
        ''' Used as the caption of the grid dialog.
        ''' </summary>
        Protected MustOverride ReadOnly Property Title As String

        Public Overrides Function EditValue(context As ITypeDescriptorContext, provider As IServiceProvider, value As Object) As Object
            Dim builder = CreateBuilder()
            Try
                ' Assigning the text makes the builder parse it into key/value pairs, which the
                ' grid then lists as editable properties; a null value is passed as an empty
                ' string.
                builder.ConnectionString = If(TryCast(value, String), "")
            Catch ex As ArgumentException ' a malformed string starts from an empty builder
            End Try
            ' On OK the result is the builder's own serialization of its keys, not the original
            ' text; on Cancel the incoming value comes back unchanged, even when it failed to
            ' parse above.
            If GridDialog.Show(provider, builder, Title) = DialogResult.OK Then Return builder.ConnectionString
            Return value
        End Function
    End Class

    ''' <summary>
    ''' Edits SQL Server connection strings through SqlConnectionStringBuilder from
    ''' System.Data.SqlClient.
    ''' </summary>
    Public Class PropertyHelper_SqlConnStringBuilder
        Inherits ConnectionStringEditor

        Protected Overrides Function CreateBuilder() As System.Data.Common.DbConnectionStringBuilder
            Return New System.Data.SqlClient.SqlConnectionStringBuilder()
        End Function

        Protected Overrides ReadOnly Property Title As String = "MS SQL Server Connection String"
    End Class

    ''' <summary>
    ''' Edits OLE DB connection strings through OleDbConnectionStringBuilder, with the same flow as
    ''' the SQL Server editor.
    ''' </summary>
    Public Class PropertyHelper_OleDBConnStringBuilder
        Inherits ConnectionStringEditor

        Protected Overrides Function CreateBuilder() As System.Data.Common.DbConnectionStringBuilder
            Return New System.Data.OleDb.OleDbConnectionStringBuilder()
        End Function

        Protected Overrides ReadOnly Property Title As String = "OleDB Connection String"
    End Class

    ''' <summary>
    ''' Opens the nested object of a property in a property grid dialog.
    ''' </summary>
    Public Class PropertyHelper_PropertiesDialogBox
        Inherits ModalTypeEditor

        Public Overrides Function EditValue(context As ITypeDescriptorContext, provider As IServiceProvider, value As Object) As Object
            ' A null value opens no dialog. Otherwise the grid edits the object itself, so the
            ' same reference is returned whichever button closes the dialog, and changes made in
            ' the grid stay on the object.
            If value IsNot Nothing Then
                ' The caption uses the property's display name when a descriptor context exists
                ' and falls back to the runtime type name. For example, a property shown as
                ' "Options" of type ExportSettings gets the caption "Options" in a grid and
                ' "ExportSettings" without a context.
                Dim title As String = If(context IsNot Nothing AndAlso context.PropertyDescriptor IsNot Nothing, context.PropertyDescriptor.DisplayName, value.GetType().Name)
                GridDialog.Show(provider, value, title)
            End If
            Return value
        End Function
    End Class

    ''' <summary>
    ''' A modal window with a property grid on the object and OK / Cancel buttons.
    ''' </summary>
    Friend NotInheritable Class GridDialog
        ''' <summary>
        ''' The Using block disposes the form and its child controls once the modal loop ends, so
        ''' nothing from one call is reused by the next.
        ''' </summary>
        Public Shared Function Show(provider As IServiceProvider, obj As Object, title As String) As DialogResult
            Using frm As New Form With {.Text = title, .ClientSize = New Size(460, 480), .StartPosition = FormStartPosition.CenterParent,
                                        .MinimizeBox = False, .MaximizeBox = False, .ShowInTaskbar = False}
                Dim grid As New System.Windows.Forms.PropertyGrid With {.Dock = DockStyle.Fill, .SelectedObject = obj}
                Dim pnl As New FlowLayoutPanel With {.Dock = DockStyle.Bottom, .FlowDirection = FlowDirection.RightToLeft, .Height = 36}
                Dim btnCancel As New Button With {.Text = "Cancel", .DialogResult = DialogResult.Cancel}
                Dim btnOK As New Button With {.Text = "OK", .DialogResult = DialogResult.OK}
                ' In a right-to-left flow the first control added sits at the right edge, so
                ' Cancel ends up rightmost with OK to its left.
                pnl.Controls.AddRange(New Control() {btnCancel, btnOK})
                ' WinForms docks controls in reverse order of addition, so the panel added next
                ' claims the bottom strip first and the Fill grid takes the rest.
                frm.Controls.Add(grid)
                frm.Controls.Add(pnl)
                ' Enter and Esc press these buttons, and the buttons' DialogResult values close
                ' the form with OK or Cancel.
                frm.AcceptButton = btnOK
                frm.CancelButton = btnCancel

                ' With a provider that offers the editor service, the host shows the form so it
                ' stays modal to the property grid; with no provider or no service, a plain
                ' ShowDialog is used.
                Dim svc = TryCast(provider?.GetService(GetType(IWindowsFormsEditorService)), IWindowsFormsEditorService)
                Return If(svc IsNot Nothing, svc.ShowDialog(frm), frm.ShowDialog())
            End Using
        End Function
    End Class

End Namespace
