' Keeps the form's list of modules, DFXX with DFXXNum entries, and handles removing, copying,
' pasting, readdressing, zooming and showing or hiding their labels. Modules sit side by side, so
' removal and label changes lay them out again from zero by adding each width in NextPosition.
' Copy keeps the matched module in mdiMaps.DFXXCopy, which PasteModule later adds as a new module.
' Deleting and readdressing also refresh the supervisor's polling list.
Partial Public Class frmGroup
    Inherits System.Windows.Forms.Form



    Public Sub SubModule(ByVal n As Integer)
        '1.Usunięcie modułu z listy
        DFXX(n).Delete()
        ' Shifts each later entry down one slot over the removed one. For example, with n=1 and
        ' four modules, slots 1 and 2 take the old 2 and 3, and the count drops to 3.
        For i = n To DFXXNum - 2
            DFXX(i) = DFXX(i + 1)
        Next i
        '2.Zmniejszenie licznika modułów
        DFXXNum = DFXXNum - 1
        ' The scroll range follows the last valid index.
        scrGroup.Maximum = DFXXNum - 1
        '3.Odtworzenie pozycji modułów
        NextPosition = 0
        ' Positions are rebuilt from zero, so widths 100 and 150 give positions 0 and 100.
        For i = 0 To DFXXNum - 1
            DFXX(i).Position = NextPosition
            NextPosition += DFXX(i).Width
        Next i
        Modified = True 'Po zmianie ustawienia Modified na True będzie synchronizacja z bazą
    End Sub

    Public Sub CopyModule(ByVal value As System.IntPtr)
        Dim Number As Integer = -1
        For I = 0 To DFXXNum - 1
            ' Only the first module with a matching handle is taken; with no match nothing is
            ' stored and no message appears.
            If DFXX(I).Handle = value Then
                mdiMaps.DFXXCopy = DFXX(I)
                MsgBox(LMsg(8), MsgBoxStyle.Information Or MsgBoxStyle.SystemModal, "BDTools")
                Exit Sub
            End If
        Next
    End Sub

    Public Sub DeleteModule(ByVal value As System.IntPtr)
        Dim I As Integer
        For I = 0 To DFXXNum - 1
            If DFXX(I).Handle = value Then Exit For
        Next
        If I < DFXXNum Then
            Dim Answer As MsgBoxResult
            Answer = MsgBox(LMsg(7) & modCommon.GetModuleNameFromID(DFXX(I).ID) & " " & Format(DFXX(I).Address, "") & "?", MsgBoxStyle.YesNo Or MsgBoxStyle.Question Or MsgBoxStyle.SystemModal)
            If Answer = MsgBoxResult.Yes Then
                SubModule(I)
                clsSupervisor.UpdatePollingList()
            End If
        End If
    End Sub


    Public Sub PasteModule(ByVal DFXXCopy)
        Dim i
        If DFXXCopy Is Nothing Then Exit Sub
        'Dodaje moduł do listy modułów
        AddModule(DFXXCopy.Address, DFXXCopy.ID)
        ' AddModule's new entry is read at the last index, DFXXNum - 1.
        DFXX(DFXXNum - 1).Label = DFXXCopy.Label
        ' Descriptions run from index 1 up to the new module's DescriptionNum.
        For i = 1 To DFXX(DFXXNum - 1).DescriptionNum
            DFXX(DFXXNum - 1).Description(i) = DFXXCopy.Description(i)
        Next i
    End Sub
    '====sub do podmiany modułu z synchronizacją===
    Public Function ChangeAddress(ByVal a As Byte) As Boolean
        For I = 0 To DFXXNum - 1 'Wyszukiwanie modułu
            ' The target is the module whose handle is held in ChangeHandle.
            If DFXX(I).Handle = ChangeHandle Then
                DFXX(I).Address = a
                ' The address is read back after it is set; a mismatch returns False before any
                ' refresh or Modified change.
                If DFXX(I).Address <> a Then '1.2.Readress modułu nie powiodła się
                    Return False
                End If
                ' After a successful readdress, the ID, status, diagnostics and descriptions are
                ' loaded again for the new address.
                InitID(I, DFXX(I).ID)
                '2.Inicjowanie modułu
                InitStatusAndDiagnostic(DFXX(I), DFXX(I).Address, DFXX(I).ID)
                InitDescription(DFXX(I), DFXX(I).Address, DFXX(I).ID)
                Exit For
            End If
        Next
        ' This also runs when no module matches ChangeHandle, and the function still returns True.
        clsSupervisor.UpdatePollingList()
        Modified = True 'Po zmianie ustawienia Modified na True będzie synchronizacja z bazą
        Return True
    End Function

    ''' <summary>
    ''' Scales the module and its child controls by z, then rebuilds the fonts of labels, text
    ''' boxes, check boxes and combo boxes at z times their size, always in regular style.
    ''' </summary>
    Private Sub Zoom(ByRef DF As Object, ByVal z As Single)
        Dim sz As New SizeF(z, z), ctrl
        DF.Scale(sz)
        DF.Shrink(sz)
        For Each ctrl In DF.Controls
            If TypeOf ctrl Is Label Then
                Dim old As Font = CType(ctrl, Label).Font
                CType(ctrl, Label).Font = New Font(old.Name, z * old.Size, FontStyle.Regular, GraphicsUnit.Point)
            End If
            If TypeOf ctrl Is TextBox Then
                Dim old As Font = CType(ctrl, TextBox).Font
                CType(ctrl, TextBox).Font = New Font(old.Name, z * old.Size, FontStyle.Regular, GraphicsUnit.Point)
            End If
            If TypeOf ctrl Is CheckBox Then
                Dim old As Font = CType(ctrl, CheckBox).Font
                CType(ctrl, CheckBox).Font = New Font(old.Name, z * old.Size, FontStyle.Regular, GraphicsUnit.Point)
            End If
            If TypeOf ctrl Is ComboBox Then
                Dim old As Font = CType(ctrl, ComboBox).Font
                CType(ctrl, ComboBox).Font = New Font(old.Name, z * old.Size, FontStyle.Regular, GraphicsUnit.Point)
            End If
        Next
    End Sub

    Public Sub ZoomIn()
        ' DFXXZoom stays between 0 and 3, and each step doubles the size.
        If DFXXZoom >= 3 Then Exit Sub
        DFXXZoom += 1
        NextPosition = 0
        For i = 0 To DFXXNum - 1
            Zoom(DFXX(i), 2)
            ' Only the total width is summed here; module positions are not assigned again.
            NextPosition += DFXX(i).Width
        Next
        SetHeight()
    End Sub

    Public Sub ZoomOut()
        If DFXXZoom <= 0 Then Exit Sub
        DFXXZoom += -1
        NextPosition = 0
        For i = 0 To DFXXNum - 1
            ' Each step halves the size, undoing one ZoomIn.
            Zoom(DFXX(i), 0.5)
            NextPosition += DFXX(i).Width
        Next
        SetHeight()
    End Sub


    Public Sub ShowLabels()
        NextPosition = 0
        For i = 0 To DFXXNum - 1
            DFXX(i).Position = NextPosition
            ' Showing labels can change a module's width, so positions and the panel width are
            ' recomputed.
            DFXX(i).ShowLabels(DFXXZoom)
            NextPosition += DFXX(i).Width
        Next
        pnlGroup.Width = NextPosition
        LabelVisible = True
    End Sub

    Public Sub HideLabels()
        NextPosition = 0
        For i = 0 To DFXXNum - 1
            DFXX(i).Position = NextPosition
            DFXX(i).HideLabels(DFXXZoom)
            NextPosition += DFXX(i).Width
        Next
        pnlGroup.Width = NextPosition
        LabelVisible = False
    End Sub

    '-----ChangeHandle-----
End Class
