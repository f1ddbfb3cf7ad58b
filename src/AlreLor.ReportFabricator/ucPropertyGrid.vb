' Wraps a vertical property grid used to inspect designer objects. When the selected object
' changes, the control checks its exact runtime type and asks a PropertyGridHelpers instance,
' built on the same grid, to prepare the grid for that type. While a debugger is attached, the
' context menu gains an item that copies the clicked property's dotted path onto the clipboard as
' an .Add line.
Imports FenlaLio
Imports DevExpress.XtraReports.UI
Imports DevExpress.Utils.Menu
Imports DevExpress.XtraVerticalGrid.Events
Imports DevExpress.XtraVerticalGrid.Rows

Public Class ucPropertyGrid
    ''' <summary>
    ''' Created after InitializeComponent because it needs the grid to already exist.
    ''' </summary>
    Private m_Helpers As PropertyGridHelpers

    Public Sub New()

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        m_Helpers = New PropertyGridHelpers(grdProperties)

    End Sub


    Public Property Selectedobject() As Object
        Get
            Return grdProperties.SelectedObject
        End Get
        Set(ByVal value As Object)

            grdProperties.SelectedObject = value

        End Set
    End Property

    ''' <summary>
    ''' Do a few things when the selected object changes...
    ''' </summary>
    Private Sub grdProperties_DataSourceChanged(ByVal sender As Object, ByVal e As EventArgs) Handles grdProperties.DataSourceChanged
        ' With no selection there is no type to match, so the grid is left as it is.
        If grdProperties.SelectedObject Is Nothing Then Exit Sub

        ' Matching is on the full type name string, so only these exact types are handled;
        ' subclasses and other types match no branch and get no helper call.
        If grdProperties.SelectedObject.GetType.FullName = "DevExpress.XtraGrid.Views.Grid.GridView" Then

            m_Helpers.SetGridViewPropertiesObject()

        ElseIf grdProperties.SelectedObject.GetType.FullName = "DevExpress.XtraGrid.Columns.GridColumn" Then

            m_Helpers.SetGridCoulumnPropertiesObject()

        ElseIf grdProperties.SelectedObject.GetType.FullName = "DevExpress.XtraCharts.ChartControl" Then

            m_Helpers.SetChartControlPropertiesObject()

        ElseIf grdProperties.SelectedObject.GetType.FullName = "DevExpress.XtraPivotGrid.PivotGridControl" Then

            m_Helpers.SetPivotGridPropertiesObject()

        ElseIf grdProperties.SelectedObject.GetType.FullName = "DevExpress.XtraPivotGrid.PivotGridField" Then

            m_Helpers.SetPivotGridFieldPropertiesObject()

        ElseIf grdProperties.SelectedObject.GetType.FullName = "DevExpress.XtraTreeMap.TreeMapFlatDataAdapter" Then

            m_Helpers.SetTreeMapFlatDataAdapterPropertiesObject()

        End If

    End Sub

    Private Sub grdProperties_PopupMenuShowing(ByVal sender As Object, ByVal e As PopupMenuShowingEventArgs) Handles grdProperties.PopupMenuShowing
        ' The ignore-list item is offered only under a debugger.
        If System.Diagnostics.Debugger.IsAttached Then
            ' add a menu item
            Dim menuitem As New DXMenuItem("DEV ONLY: Add to ignore list", New EventHandler(AddressOf OnPropertyMenuClick))
            Dim Row As BaseRow = e.Row
            ' store parents in a collection
            Dim rowStack As New System.Collections.Stack
            ' Walking up from the clicked row pushes each caption, so the root ends on top.
            ' Popping then gives a root-first path: a row Font under Appearance becomes
            ' Appearance.Font.
            While Row IsNot Nothing
                rowStack.Push(Row.Properties.Caption)
                Row = Row.ParentRow
            End While
            Dim first As Boolean = True
            Dim fullName As New System.Text.StringBuilder
            While rowStack.Count > 0
                If Not first Then
                    fullName.Append(".")
                End If
                fullName.Append(rowStack.Pop)
                first = False
            End While
            menuitem.Tag = fullName.ToString
            DirectCast(e.Menu, DevExpress.Utils.Menu.DXSubMenuItem).Items.Add(menuitem)
        End If

    End Sub
    ''' <summary>
    ''' Collects every line added through the menu for as long as this control exists, so each click
    ''' puts all lines so far on the clipboard, not just the newest.
    ''' </summary>
    Dim propGridIgnoredPropertiesBuilder As New System.Text.StringBuilder
    Private Sub OnPropertyMenuClick(ByVal sender As Object, ByVal e As EventArgs)
        Dim item As DXMenuItem = TryCast(sender, DXMenuItem)
        MsgBox("Add to ognore list: " & item.Tag)

        propGridIgnoredPropertiesBuilder.Append(".Add(""" & item.Tag & """)" & vbNewLine)
        Clipboard.SetText(propGridIgnoredPropertiesBuilder.ToString)
    End Sub
End Class
