<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ucPropertyGrid
    Inherits DevExpress.XtraEditors.XtraUserControl

    'UserControl overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.grdProperties = New DevExpress.XtraVerticalGrid.PropertyGridControl()
        Me.PropertyDescriptionControl1 = New DevExpress.XtraVerticalGrid.PropertyDescriptionControl()
        CType(Me.grdProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'grdProperties
        '
        Me.grdProperties.AutoGenerateRows = True
        Me.grdProperties.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grdProperties.Location = New System.Drawing.Point(0, 0)
        Me.grdProperties.Name = "grdProperties"
        Me.grdProperties.OptionsBehavior.AllowDynamicRowLoading = False
        Me.grdProperties.OptionsBehavior.UseDefaultEditorsCollection = False
        Me.grdProperties.OptionsMenu.EnableContextMenu = True
        Me.grdProperties.Size = New System.Drawing.Size(273, 519)
        Me.grdProperties.TabIndex = 1
        '
        'PropertyDescriptionControl1
        '
        Me.PropertyDescriptionControl1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.PropertyDescriptionControl1.Location = New System.Drawing.Point(0, 519)
        Me.PropertyDescriptionControl1.Name = "PropertyDescriptionControl1"
        Me.PropertyDescriptionControl1.PropertyGrid = Me.grdProperties
        Me.PropertyDescriptionControl1.Size = New System.Drawing.Size(273, 100)
        Me.PropertyDescriptionControl1.TabIndex = 2
        Me.PropertyDescriptionControl1.TabStop = False
        '
        'ucPropertyGrid
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.grdProperties)
        Me.Controls.Add(Me.PropertyDescriptionControl1)
        Me.Name = "ucPropertyGrid"
        Me.Size = New System.Drawing.Size(273, 619)
        CType(Me.grdProperties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents grdProperties As DevExpress.XtraVerticalGrid.PropertyGridControl
    Friend WithEvents PropertyDescriptionControl1 As DevExpress.XtraVerticalGrid.PropertyDescriptionControl
End Class
