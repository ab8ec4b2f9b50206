' Attaches caller-defined, owner-drawn entries to the context menus of field controls in the
' current detail view, and reports clicks on them through MenuEntryClicked. Callers first register
' entries with AddContextMenuEntry, each tagged with a view type, then call RenderToContextMenu.
' That walks the view's PanelDetail panel and the pages of its Tabs control, giving each
' recognised field control the entries whose view type matches it; controls are recognised by
' their full type name string. The entry list, the ReadyControls markers and the ActControls map
' of pick list text boxes persist between calls on the same instance. Drawing is handed by
' reflection to the view's private menuImage object before the entry's image is painted, and a
' click is turned into a field name and view type before the event is raised.
Imports Act.Shared
Imports ActContextExtender.ContextExtender
Imports Act.UI

Public Class ContextMenuManager

    ''' <summary>
    ''' Raised by ClickItem with the clicked item's text, the field name found from the control that
    ''' opened the menu (empty if none was found), and a view type picked from the current view's
    ''' name.
    ''' </summary>
    Public Event MenuEntryClicked(ByVal Caption As String, ByVal FieldName As String, ByVal ViewType As enumViewType)

    ''' <summary>
    ''' Supplies the default icon, the current view and its name, and the view-name lookups that
    ''' ClickItem compares against.
    ''' </summary>
    Dim AM As ActManager

    Dim ColorMark As Boolean = False

    ''' <summary>
    ''' Entries in the order they were added; AddToContextMenu appends items in that same order, so
    ''' registration order is menu order.
    ''' </summary>
    Dim ContextMenuEntries As ArrayList = New ArrayList
    ''' <summary>
    ''' Shared by AddContextMenuEntry and used as the loop variable of every For Each in SetToField,
    ''' so after a render it holds whichever entry was visited last.
    ''' </summary>
    Dim CME As ContextMenuEntry
    ''' <summary>
    ''' Maps a pick list's TextBox to the pick list itself, so ClickItem can get from the control
    ''' that opened the menu back to the pick list's field descriptor.
    ''' </summary>
    Dim ActControls As Hashtable = New Hashtable
    ''' <summary>
    ''' Holds one marker string per kind of control once that kind has received entries. SetToField
    ''' returns early for a kind whose marker is present, so later controls of that kind, in this
    ''' call or later ones, get nothing added.
    ''' </summary>
    Dim ReadyControls As ArrayList = New ArrayList

    Dim CBCtl As Control

#Region "ToAdd"
    Public Sub New(ByVal ActManager As ActManager)
        AM = ActManager
    End Sub

    Public Sub AddContextMenuEntry(ByVal ViewType As enumViewType, ByVal Caption As String)

        ' Default image, so every entry has an image for DrawItem to paint.
        AddContextMenuEntry(ViewType, Caption, AM.GetIconFromRessource("Empty.ico"))

    End Sub

    Public Sub AddContextMenuEntry(ByVal ViewType As enumViewType, ByVal Caption As String, ByVal Icon As Icon)

        AddContextMenuEntry(ViewType, Caption, Icon.ToBitmap)

    End Sub

    Public Sub AddContextMenuEntry(ByVal ViewType As enumViewType, ByVal Caption As String, ByVal Image As Image)

        ' A new object per call, so adding the same caption twice yields two entries and two menu
        ' items per control.
        CME = New ContextMenuEntry

        CME.View = ViewType
        CME.Caption = Caption
        CME.Image = Image

        ContextMenuEntries.Add(CME)

    End Sub
#End Region

#Region "Events"
    ''' <summary>
    ''' Must be called after the entries are added. Entries added afterwards reach only kinds of
    ''' control whose marker is not yet in ReadyControls.
    ''' </summary>
    Public Sub RenderToContextMenu()

        SetToFields(True)

    End Sub

#End Region

#Region "DrawingLayer"

#Region "Set"
    Private Sub SetToFields(ByVal ModeOn As Boolean)

        Try

            ' Only the view's direct children named PanelDetail and PanelTabs are searched. Nested
            ' containers inside those panels or inside tab pages are not descended into.
            Dim Container As ContainerControl = AM.App.CurrentView

            For Each CTL As Control In Container.Controls

                If CTL.Name = "PanelDetail" Then
                    For Each CTL2 As Control In CTL.Controls
                        SetToField(CTL2, ModeOn)
                    Next
                End If
                If CTL.Name = "PanelTabs" Then
                    For Each CTL2 As Control In CTL.Controls
                        ' Only a TabControl named Tabs inside PanelTabs is searched, and every
                        ' page is visited, not just the selected one.
                        If TypeOf (CTL2) Is TabControl And CTL2.Name = "Tabs" Then
                            For Each tp As TabPage In CType(CTL2, TabControl).TabPages

                                For Each CTL3 As Control In tp.Controls
                                    ' A failure on one tab-page control is swallowed so the
                                    ' remaining controls are still processed. Controls directly
                                    ' under PanelDetail have no such guard: an exception escaping
                                    ' SetToField there ends the whole walk at the outer catch.
                                    Try


                                        If Not (CTL3 Is Nothing) Then
                                            SetToField(CTL3, ModeOn)
                                        End If


                                    Catch
                                    End Try
                                Next

                            Next


                        End If
                    Next

                End If

            Next

        Catch ex As Exception
            ' Any failure reaching here stops the walk with a message box, leaving the controls
            ' not yet visited without entries.
            MsgBox(ex.Message)
        End Try

    End Sub
    ''' <summary>
    ''' Adds the entries whose View matches the control's record kind (contact, company or group).
    ''' The kind's marker is added once per entry inside the loop, so with an empty entry list no
    ''' marker is recorded and the kind is tried again on the next call.
    ''' </summary>
    Private Sub SetToField(ByVal ctl As Control, ByVal ModeOn As Boolean)


        ' Check boxes get a menu only while enabled, and any menu they already had is replaced by
        ' a fresh one rather than extended.
        If ctl.GetType.ToString = "Act.Framework.ComponentModel.ContactCheckBox" Then
            If ReadyControls.Contains("CheckboxContact") Then Exit Sub

            Try

                If ctl.Enabled Then

                    ctl.ContextMenu = New ContextMenu()

                    If Not ctl.ContextMenu Is Nothing Then

                        For Each CME In ContextMenuEntries

                            If CME.View = enumViewType.Contact Then
                                AddToContextMenu(ctl.ContextMenu, CME)
                            End If

                            ReadyControls.Add("CheckboxContact")
                        Next

                    End If

                End If

            Catch ex As Exception
                MsgBox(ex.Message)
            End Try

        End If

        If ctl.GetType.ToString = "Act.Framework.ComponentModel.CompanyCheckBox" Then
            If ReadyControls.Contains("CheckboxCompany") Then Exit Sub

            Try

                If ctl.Enabled Then

                    ctl.ContextMenu = New ContextMenu()

                    If Not ctl.ContextMenu Is Nothing Then

                        For Each CME In ContextMenuEntries

                            If CME.View = enumViewType.Company Then
                                AddToContextMenu(ctl.ContextMenu, CME)
                            End If

                            ReadyControls.Add("CheckboxCompany")
                        Next

                    End If

                End If

            Catch ex As Exception
                MsgBox(ex.Message)
            End Try

        End If

        If ctl.GetType.ToString = "Act.Framework.ComponentModel.GroupCheckBox" Then
            If ReadyControls.Contains("CheckboxGroup") Then Exit Sub

            Try

                If ctl.Enabled Then

                    ctl.ContextMenu = New ContextMenu

                    If Not ctl.ContextMenu Is Nothing Then

                        For Each CME In ContextMenuEntries

                            If CME.View = enumViewType.Group Then
                                AddToContextMenu(ctl.ContextMenu, CME)
                            End If

                            ReadyControls.Add("CheckboxGroup")
                        Next

                    End If

                End If

            Catch ex As Exception
                MsgBox(ex.Message)
            End Try

        End If

        ' Record manager selectors keep an existing context menu and have the entries appended to
        ' it; a new one is created only when there is none.
        If ctl.GetType.ToString = "Act.Framework.ComponentModel.ContactRecordManagerSelector" Then
            If ReadyControls.Contains("ManagerContact") Then Exit Sub

            Try

                If ctl.ContextMenu Is Nothing Then ctl.ContextMenu = New ContextMenu()

                If Not ctl.ContextMenu Is Nothing Then

                    For Each CME In ContextMenuEntries

                        If CME.View = enumViewType.Contact Then
                            AddToContextMenu(ctl.ContextMenu, CME)
                        End If

                        ReadyControls.Add("ManagerContact")
                    Next

                End If

            Catch ex As Exception
                MsgBox(ex.Message)
            End Try

        End If

        If ctl.GetType.ToString = "Act.Framework.ComponentModel.CompanyRecordManagerSelector" Then
            If ReadyControls.Contains("ManagerCompany") Then Exit Sub

            Try

                If ctl.ContextMenu Is Nothing Then ctl.ContextMenu = New ContextMenu()

                If Not ctl.ContextMenu Is Nothing Then

                    For Each CME In ContextMenuEntries

                        If CME.View = enumViewType.Company Then
                            AddToContextMenu(ctl.ContextMenu, CME)
                        End If

                        ReadyControls.Add("ManagerCompany")
                    Next

                End If

            Catch ex As Exception
                MsgBox(ex.Message)
            End Try

        End If


        If ctl.GetType.ToString = "Act.Framework.ComponentModel.GroupRecordManagerSelector" Then
            If ReadyControls.Contains("ManagerGroup") Then Exit Sub

            Try

                If ctl.ContextMenu Is Nothing Then ctl.ContextMenu = New ContextMenu()

                If Not ctl.ContextMenu Is Nothing Then

                    For Each CME In ContextMenuEntries

                        If CME.View = enumViewType.Group Then
                            AddToContextMenu(ctl.ContextMenu, CME)
                        End If

                        ReadyControls.Add("ManagerGroup")
                    Next

                End If

            Catch ex As Exception
                MsgBox(ex.Message)
            End Try

        End If

        ' Memo controls are handled like the record manager selectors: an existing menu is kept
        ' and extended.
        If ctl.GetType.ToString = "Act.Framework.ComponentModel.ContactMemoControl" Then
            If ReadyControls.Contains("MemoContact") Then Exit Sub

            Try

                If ctl.ContextMenu Is Nothing Then ctl.ContextMenu = New ContextMenu()

                If Not ctl.ContextMenu Is Nothing Then

                    For Each CME In ContextMenuEntries

                        If CME.View = enumViewType.Contact Then
                            AddToContextMenu(ctl.ContextMenu, CME)
                        End If

                        ReadyControls.Add("MemoContact")
                    Next

                End If

            Catch ex As Exception
                MsgBox(ex.Message)
            End Try

        End If

        If ctl.GetType.ToString = "Act.Framework.ComponentModel.CompanyMemoControl" Then
            If ReadyControls.Contains("MemoCompany") Then Exit Sub

            Try

                If ctl.ContextMenu Is Nothing Then ctl.ContextMenu = New ContextMenu()

                If Not ctl.ContextMenu Is Nothing Then

                    For Each CME In ContextMenuEntries

                        If CME.View = enumViewType.Company Then
                            AddToContextMenu(ctl.ContextMenu, CME)
                        End If

                        ReadyControls.Add("MemoCompany")
                    Next

                End If

            Catch ex As Exception
                MsgBox(ex.Message)
            End Try

        End If

        If ctl.GetType.ToString = "Act.Framework.ComponentModel.GroupMemoControl" Then
            If ReadyControls.Contains("MemoGroup") Then Exit Sub

            Try

                If ctl.ContextMenu Is Nothing Then ctl.ContextMenu = New ContextMenu()

                If Not ctl.ContextMenu Is Nothing Then

                    For Each CME In ContextMenuEntries

                        If CME.View = enumViewType.Group Then
                            AddToContextMenu(ctl.ContextMenu, CME)
                        End If

                        ReadyControls.Add("MemoGroup")
                    Next

                End If

            Catch ex As Exception
                MsgBox(ex.Message)
            End Try

        End If


        ' Pick lists add entries to their own existing ContextMenu and get none when it is
        ' Nothing; TextBox and ContextMenu are late-bound members resolved at run time.
        If ctl.GetType.ToString = "Act.UI.PickList.NuPicklistControl" Then
            Dim PL As Object = ctl

            ' Registration happens before the marker check, so every pick list visited is mapped,
            ' even one whose menu is skipped. ContainsKey stops a repeat render from adding the
            ' same TextBox twice, which Hashtable.Add would reject with an exception.
            If Not ActControls.ContainsKey(PL.TextBox) Then
                ActControls.Add(PL.TextBox, PL)
            End If

            If ReadyControls.Contains("Contact") Then Exit Sub

            Try


                If Not PL.ContextMenu Is Nothing Then

                    For Each CME In ContextMenuEntries

                        If CME.View = enumViewType.Contact Then
                            AddToContextMenu(PL.ContextMenu, CME)
                        End If

                        ReadyControls.Add("Contact")
                    Next

                End If

            Catch ex As Exception
                MsgBox(ex.Message)
            End Try

        End If

        ' Unlike the contact pick list, failures for this control are swallowed without a message.
        If ctl.GetType.ToString = "Act.UI.PickList.CompanyPickListControl" Then
            Dim PL As Object = ctl

            If Not ActControls.ContainsKey(PL.TextBox) Then
                ActControls.Add(PL.TextBox, PL)
            End If

            If ReadyControls.Contains("Company") Then Exit Sub

            Try


                If Not PL.ContextMenu Is Nothing Then

                    For Each CME In ContextMenuEntries

                        If CME.View = enumViewType.Company Then
                            AddToContextMenu(PL.ContextMenu, CME)
                        End If

                        ReadyControls.Add("Company")
                    Next

                End If

            Catch
            End Try

        End If

        If ctl.GetType.ToString = "Act.UI.PickList.GroupPickListControl" Then
            Dim PL As Object = ctl

            If Not ActControls.ContainsKey(PL.TextBox) Then
                ActControls.Add(PL.TextBox, PL)
            End If

            If ReadyControls.Contains("Group") Then Exit Sub

            Try

                If Not PL.ContextMenu Is Nothing Then

                    For Each CME In ContextMenuEntries

                        If CME.View = enumViewType.Group Then
                            AddToContextMenu(PL.ContextMenu, CME)
                        End If

                        ReadyControls.Add("Group")
                    Next

                End If

            Catch
            End Try

        End If

    End Sub
    ''' <summary>
    ''' Builds "TableName.ColumnName" from the pick list's field descriptor; for example, table T
    ''' and column C give "T.C". For any other type no branch returns, and the result is Nothing.
    ''' </summary>
    Private Function GetName(ByVal ActControl As System.Windows.Forms.UserControl) As String

        If ActControl.GetType.ToString = "Act.UI.PickList.NuPicklistControl" Then

            Return CObj(ActControl).ContactFieldDescriptor.TableName & "." & CObj(ActControl).ContactFieldDescriptor.ColumnName

        End If

        If ActControl.GetType.ToString = "Act.UI.PickList.CompanyPickListControl" Then

            Return CObj(ActControl).CompanyFieldDescriptor.TableName & "." & CObj(ActControl).CompanyFieldDescriptor.ColumnName

        End If

        If ActControl.GetType.ToString = "Act.UI.PickList.GroupPickListControl" Then

            Return CObj(ActControl).GroupFieldDescriptor.TableName & "." & CObj(ActControl).GroupFieldDescriptor.ColumnName

        End If

    End Function
#End Region

#Region "SubLayer ContextMenu"
    ''' <summary>
    ''' Skips a "-" caption only while the menu is still empty, so a menu never starts with that
    ''' entry. A later "-" is added like any other item.
    ''' </summary>
    Private Sub AddToContextMenu(ByVal ContextMenu As ContextMenu, ByVal CME As ContextMenuEntry)

        If ContextMenu.MenuItems.Count = 0 Then
            If CME.Caption = "-" Then Exit Sub
        End If

        Dim RK As New System.Windows.Forms.MenuItem


        ' Owner drawing routes sizing and painting through MeasureMenuItem and DrawItem; without
        ' it the entry image would never be drawn.
        RK.OwnerDraw = True
        RK.Text = CME.Caption

        ' Recording the item on its entry is how DrawItem finds the image to paint. An entry
        ' rendered into several menus collects one item per menu.
        CME.ContextMenuItem.Add(RK)

        AddHandler RK.MeasureItem, AddressOf MeasureMenuItem
        AddHandler RK.DrawItem, AddressOf DrawItem
        AddHandler RK.Click, AddressOf ClickItem

        ContextMenu.MenuItems.Add(RK)

    End Sub


#Region "Menuimage"
    ''' <summary>
    ''' Lets the view's menuImage object size the item, so it matches the view's other menu items.
    ''' </summary>
    Private Sub MeasureMenuItem(ByVal sender As Object, ByVal e As System.Windows.Forms.MeasureItemEventArgs)
        Dim args As Object() = New Object() {sender, e}

        InvokeMenuImageMethod("OnMeasureItem", args)
    End Sub
    Private Sub DrawItem(ByVal sender As Object, ByVal e As System.Windows.Forms.DrawItemEventArgs)
        Dim args As Object() = New Object() {sender, e}

        InvokeMenuImageMethod("OnDrawItem", args)

        ' The sender is matched against each entry's recorded items. The image is drawn 4 pixels
        ' from the left and 1 from the top of the item bounds, on top of whatever OnDrawItem
        ' painted.
        For Each Entry As ContextMenuEntry In ContextMenuEntries
            If Entry.ContextMenuItem.Contains(sender) Then
                e.Graphics.DrawImage(Entry.Image, e.Bounds.Left + 4, e.Bounds.Top + 1)
            End If
        Next

    End Sub
    ''' <summary>
    ''' Any failure, including a missing method or a Nothing obj (obj.GetType then throws inside the
    ''' Try), is swallowed and Nothing is returned, so the caller carries on as if the call had done
    ''' nothing.
    ''' </summary>
    Private Function InvokeMethod(ByVal obj As Object, ByVal methodName As String, ByVal ParamArray args() As Object) As Object
        Try
            Return obj.[GetType]().InvokeMember(methodName, System.Reflection.BindingFlags.InvokeMethod Or System.Reflection.BindingFlags.Public Or System.Reflection.BindingFlags.NonPublic Or System.Reflection.BindingFlags.Instance, Nothing, obj, args)
        Catch e As Exception
        End Try

        Return Nothing
    End Function
    Private Sub InvokeMenuImageMethod(ByVal Methodname As String, ByVal Args() As Object)

        ' The menuImage field is read afresh from whichever view is current at measure or draw
        ' time.
        InvokeMethod(GetReflectionField(AM.App.CurrentView, "menuImage"), Methodname, Args)

    End Sub
    Private Function GetReflectionField(ByVal obj As Object, ByVal FieldName As String) As Object
        ' Reads a non-public instance field. If the type declares none by that name, GetField
        ' returns Nothing and the GetValue call throws, outside InvokeMethod's catch.
        Return obj.GetType.GetField(FieldName, Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).GetValue(obj)
    End Function
#End Region

#End Region

#Region "SubLayer Controls"
    ''' <summary>
    ''' The sender is the MenuItem, its Parent is the ContextMenu, and SourceControl is the control
    ''' the menu was opened on; all three are reached by late binding.
    ''' </summary>
    Private Sub ClickItem(ByVal sender As Object, ByVal e As EventArgs)

        Dim MenuName As String = ""

        Dim CTL As Control = sender.Parent.Sourcecontrol

        ' Each known field-control type yields its descriptor's Name. At most one branch can
        ' match, because the type names differ.
        If CTL.GetType.ToString = "Act.Framework.ComponentModel.ContactCheckBox" Then
            MenuName = CObj(CTL).ContactFieldDescriptor.Name
        End If

        If CTL.GetType.ToString = "Act.Framework.ComponentModel.CompanyCheckBox" Then
            MenuName = CObj(CTL).CompanyFieldDescriptor.Name
        End If

        If CTL.GetType.ToString = "Act.Framework.ComponentModel.GroupCheckBox" Then
            MenuName = CObj(CTL).GroupFieldDescriptor.Name
        End If

        If CTL.GetType.ToString = "Act.Framework.ComponentModel.ContactMemoControl" Then
            MenuName = CObj(CTL).ContactFieldDescriptor.Name
        End If

        If CTL.GetType.ToString = "Act.Framework.ComponentModel.CompanyMemoControl" Then
            MenuName = CObj(CTL).CompanyFieldDescriptor.Name
        End If

        If CTL.GetType.ToString = "Act.Framework.ComponentModel.GroupMemoControl" Then
            MenuName = CObj(CTL).GroupFieldDescriptor.Name
        End If

        If CTL.GetType.ToString = "Act.Framework.ComponentModel.ContactRecordManagerSelector" Then
            MenuName = CObj(CTL).ContactFieldDescriptor.Name
        End If

        If CTL.GetType.ToString = "Act.Framework.ComponentModel.CompanyRecordManagerSelector" Then
            MenuName = CObj(CTL).CompanyFieldDescriptor.Name
        End If

        If CTL.GetType.ToString = "Act.Framework.ComponentModel.GroupRecordManagerSelector" Then
            MenuName = CObj(CTL).GroupFieldDescriptor.Name
        End If


        ' A pick list that opens the menu itself gives its descriptor's Name. One reached through
        ' its TextBox via GetName gives "Table.Column" instead.
        If CTL.GetType.ToString = "Act.UI.PickList.NuPicklistControl" Then
            MenuName = CObj(CTL).ContactFieldDescriptor.Name
        End If

        ' No type above matched, so the source control is looked up in ActControls, which is
        ' keyed by a pick list's TextBox. A control found in neither leaves MenuName empty.
        If MenuName = "" AndAlso ActControls.ContainsKey(CTL) Then
            MenuName = GetName(ActControls(CTL))
        End If
        ' The view type comes from the current view's name, not from the control or the entry. In
        ' any view other than the three detail views, no event is raised.
        If AM.App.CurrentViewName = AM(enumNames.ContactDetailView) Then
            RaiseEvent MenuEntryClicked(sender.Text, MenuName, enumViewType.Contact)
        ElseIf AM.App.CurrentViewName = AM(enumNames.CompanyDetailView) Then
            RaiseEvent MenuEntryClicked(sender.Text, MenuName, enumViewType.Company)
        ElseIf AM.App.CurrentViewName = AM(enumNames.GroupDetailView) Then
            RaiseEvent MenuEntryClicked(sender.Text, MenuName, enumViewType.Group)
        End If


    End Sub
#End Region
#End Region

End Class
