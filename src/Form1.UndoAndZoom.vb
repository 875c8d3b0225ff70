' Keeps a history of RTF snapshots of RichTextBox1 for undo and redo, and applies zoom presets to
' it. RichTextBox1_TextChanged stores each edit's Rtf and caret position in sStack and
' iCursorPosition at iIndex. The undo and redo buttons and menu items move iIndex back or forward
' and restore the snapshot stored there. bIgnoreChange is raised around each restore so the
' reassigned Rtf is not recorded as a new edit. Every handler sends any error to an empty label,
' so errors are silently ignored.
Partial Friend Class Form1
    Inherits System.Windows.Forms.Form


    Private Sub ToolStripComboBox1_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ToolStripComboBox1.SelectedIndexChanged
        On Error GoTo ErrorHandler
        ' Presets apply only while sinistra is checked, and each one scales RightMargin with the
        ' zoom, e.g. 1.1 × 600 = 660; Image1 is visible only at 100%.
        If sinistra.Checked Then
            If ToolStripComboBox1.Text = "90%" Then
                RichTextBox1.ZoomFactor = 0.9
                RichTextBox1.RightMargin = 540
                Image1.Visible = False
            End If
            If ToolStripComboBox1.Text = "100%" Then
                RichTextBox1.ZoomFactor = 1
                RichTextBox1.RightMargin = 600
                Image1.Visible = True
            End If
            If ToolStripComboBox1.Text = "110%" Then
                RichTextBox1.ZoomFactor = 1.1
                RichTextBox1.RightMargin = 660
                Image1.Visible = False
            End If
            If ToolStripComboBox1.Text = "130%" Then
                RichTextBox1.ZoomFactor = 1.3
                RichTextBox1.RightMargin = 780
                Image1.Visible = False
            End If
        End If
        Exit Sub
        ErrorHandler:
    End Sub

   
    Private Sub ToolStripButton1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ToolStripButton1.Click
        On Error GoTo ErrorHandler
        ' Undo does nothing once iIndex reaches 0.
        If iIndex = 0 Then Exit Sub

        bIgnoreChange = True

        ' Stepping back from 2200 gives 2199, which is set back to 2200, so undo goes no lower
        ' than 2200 at that point.
        iIndex = iIndex - 1
        If iIndex = 2199 Then iIndex = 2200
        RichTextBox1.Rtf = sStack(iIndex)
        RichTextBox1.SelectionStart = iCursorPosition(iIndex)

        bIgnoreChange = False
        Exit Sub
        ErrorHandler:
    End Sub

    Private Sub RichTextBox1_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles RichTextBox1.TextChanged
        On Error GoTo ErrorHandler
        ' Skips recording while undo or redo assigns Rtf, because that assignment also raises
        ' TextChanged.
        If bIgnoreChange = True Then Exit Sub

        iIndex = iIndex + 1
        ' At 4900 the slot wraps to 2200, and later snapshots overwrite the ones stored from there
        ' on.
        If iIndex = 4900 Then iIndex = 2200

        ' A fresh edit makes itself the newest entry, so snapshots that could have been redone are
        ' no longer reachable.
        iMaxRedo = iIndex
        iCursorPosition(iIndex) = RichTextBox1.SelectionStart
        sStack(iIndex) = RichTextBox1.Rtf
        Exit Sub
        ErrorHandler:
    End Sub

    Private Sub ToolStripButton2_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ToolStripButton2.Click
        On Error GoTo ErrorHandler
        ' Redo works only while snapshots newer than the current one remain, up to iMaxRedo.
        If iIndex = iMaxRedo Then Exit Sub

        bIgnoreChange = True

        iIndex = iIndex + 1
        If iIndex = 4900 Then iIndex = 4900
        RichTextBox1.Rtf = sStack(iIndex)
        RichTextBox1.SelectionStart = iCursorPosition(iIndex)

        bIgnoreChange = False
        Exit Sub
        ErrorHandler:
    End Sub

    Private Sub AnnullaToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles AnnullaToolStripMenuItem.Click
        On Error GoTo ErrorHandler
        ' Undo steps identical to ToolStripButton1_Click, run from the menu.
        If iIndex = 0 Then Exit Sub

        bIgnoreChange = True

        iIndex = iIndex - 1
        If iIndex = 2199 Then iIndex = 2200
        RichTextBox1.Rtf = sStack(iIndex)
        RichTextBox1.SelectionStart = iCursorPosition(iIndex)

        bIgnoreChange = False
        Exit Sub
        ErrorHandler:
    End Sub

    Private Sub RipristinaUltimaOperazioneToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles RipristinaUltimaOperazioneToolStripMenuItem.Click
        On Error GoTo ErrorHandler
        ' Redo steps identical to ToolStripButton2_Click, run from the menu.
        If iIndex = iMaxRedo Then Exit Sub

        bIgnoreChange = True

        iIndex = iIndex + 1
        If iIndex = 4900 Then iIndex = 4900
        RichTextBox1.Rtf = sStack(iIndex)
        RichTextBox1.SelectionStart = iCursorPosition(iIndex)

        bIgnoreChange = False
        Exit Sub
        ErrorHandler:
    End Sub

    Private Sub RichTextBox2_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles RichTextBox2.Click
        On Error GoTo ErrorHandler
        Dim results As Integer
        results = 1

        RichTextBox2.Text = "><"
        RichTextBox2.LoadFile("c:\setjf", RichTextBoxStreamType.RichText)
        ' Find returns where setscreen starts, so the selection from 0 covers the text before it;
        ' if it is not found or starts at 0, no length is set.
        results = RichTextBox2.Find("setscreen")
        RichTextBox2.SelectionStart = 0
        If results > 0 Then RichTextBox2.SelectionLength = results
        ' When that leading text is exactly Standard, the bestfit handler runs as though mnu102
        ' had been clicked.
        If RichTextBox2.SelectedText = "Standard" Then
            bestfit_Click(mnu102, New System.EventArgs())
        End If
        Exit Sub
        ErrorHandler:
    End Sub
End Class
