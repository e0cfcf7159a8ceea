' Builds a building-type string from button presses and grid clicks and hands it back to the
' caller through shared globals. Items are joined with a separator picked by the option buttons.
' fpSpread1 lists kana row headings: clicking one scrolls fpSpread2 to a fixed row for that group.
' fpSpread2 holds the entries themselves, where one-character rows act as group headings and
' longer rows are selectable terms. Load sets G_FlgCancel to True, and only cmd貼付 clears it, so
' closing any other way reports a cancel.
Imports FarPoint.Win.Spread
Imports FarPoint.Win.Spread.CellType
Imports FarPoint.Win.Spread.Model
Imports VB6 = Microsoft.VisualBasic.Compatibility.VB6
Friend Class frm入力補助建物種類複数
    Inherits System.Windows.Forms.Form
    Private Sub cmdBS_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdBS.Click

        ' The guard keeps Left from being asked for a length of -1 when the text is already empty.
        If txt種類.Text <> "" Then
            txt種類.Text = Microsoft.VisualBasic.Left(txt種類.Text, Len(txt種類.Text) - 1)
        End If

    End Sub

    Private Sub cmdクリア_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdクリア.Click

        txt種類.Text = ""

    End Sub

    ''' <summary>
    ''' Index picks which button of the control array was pressed. The separator logic matches
    ''' fpSpread2_CellClick, and a full-width space is used when neither option is checked. With
    ''' text "木造", 読点 checked and a button reading "居宅", the result is "木造、居宅".
    ''' </summary>
    Private Sub cmd種類_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmd種類.Click
        Dim Index As Short = cmd種類.GetIndex(eventSender)
        Dim mark As String
        If opt中点.Checked = True Then
            mark = "・"
        ElseIf opt読点.Checked = True Then
            mark = "、"
        Else
            mark = "　"
        End If
        If txt種類.Text = "" Then
            txt種類.Text = cmd種類(Index).Text
        Else
            txt種類.Text = txt種類.Text & mark & cmd種類(Index).Text
        End If
    End Sub

    Private Sub cmd中止_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmd中止.Click

        Me.Close()

    End Sub

    Private Sub cmd貼付_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmd貼付.Click
        ' With nothing built yet, the active row of fpSpread2 is taken as the answer, and that row
        ' may be a one-character heading.
        If txt種類.Text = "" Then

            With fpSpread2.Sheets(0)

                txt種類.Text = .Cells(.ActiveRowIndex, 0).Text

            End With
        End If
        G_貼付文字列 = txt種類.Text
        ' Clearing the flag here is what tells the caller the text in G_貼付文字列 is to be used.
        G_FlgCancel = False
        Me.Close()
    End Sub

    Private Sub frm入力補助建物種類複数_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        Me.Icon = mdiMain.Icon
        ' A runtime error in any later step jumps to L0, skipping the G_FlgCancel assignment
        ' below.
        On Error GoTo L0
        ' Stored position and the fixed size are in twips and converted to pixels.
        Me.Top = VB6.TwipsToPixelsY(G_入力支援Top)
        Me.Left = VB6.TwipsToPixelsX(G_入力支援Left)
        Me.Height = VB6.TwipsToPixelsY(6570)
        Me.Width = VB6.TwipsToPixelsX(6090)
        opt中点.Checked = True
        With fpSpread1.Sheets(0)
            .SetActiveCell(0, 0)
            Dim cnt As Integer
            For cnt = 0 To .RowCount - 1
                ' Locking every row makes the grid a pick list that cannot be edited.
                .Rows(cnt).Locked = True
            Next
        End With
        With fpSpread2.Sheets(0)
            Dim LivingLine As GridLine
            LivingLine = New GridLine(GridLineType.Flat, System.Drawing.Color.FromArgb(255, 192, 192, 192))
            .HorizontalGridLine = LivingLine

            ' The view is scrolled so row 10 sits at the top, and the active cell then moves to
            ' row 15 without scrolling again.
            .SetActiveCell(10, 0)
            fpSpread2.ShowActiveCell(VerticalPosition.Top, HorizontalPosition.Left)
            .SetActiveCell(15, 0)
            Dim cnt As Integer
            For cnt = 0 To .RowCount - 1
                .Rows(cnt).Locked = True
            Next
        End With

        G_FlgCancel = True
        Exit Sub
L0:
        MsgBox("Form_Load" & vbCrLf & Err.Number & ":" & Err.Description, MsgBoxStyle.OkOnly + MsgBoxStyle.Exclamation)
        Exit Sub
    End Sub

    Private Sub fpSpread1_CellClick(ByVal sender As System.Object, ByVal e As FarPoint.Win.Spread.CellClickEventArgs) Handles fpSpread1.CellClick
        Dim k As Integer
        Dim str As String
        With fpSpread1.Sheets(0)

            str = .Cells(e.Row, 0).Text
        End With
        With fpSpread2
            ' k is the fpSpread2 row where the clicked group begins; a heading not listed leaves k
            ' at 0, the top of the list.
            Select Case str
                Case "あ行"
                    k = 0
                Case "か行"
                    k = 6
                Case "さ行"
                    k = 33
                Case "た行"
                    k = 44
                Case "な行"
                    k = 56
                Case "は行"
                    k = 56
                Case "ま行"
                    k = 68
                Case "や行"
                    k = 72
                Case "ら行"
                    k = 79
                Case "わ行"
                    k = 88
            End Select
            .Sheets(0).SetActiveCell(k, 0)
            .ShowActiveCell(VerticalPosition.Top, HorizontalPosition.Left)
        End With

        With fpSpread2.Sheets(0)
            Dim i As Integer
            ' Single-character rows are painted yellow (255,255,128) as group headings and all
            ' others white, restoring the base colours after scrolling.
            For i = 0 To .RowCount - 1
                If Len(.Cells(i, 0).Text) = 1 Then
                    .Cells(i, 0).BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
                Else
                    .Cells(i, 0).BackColor = System.Drawing.Color.White
                End If
            Next
        End With
    End Sub

    Private Sub fpSpread1_LeaveCell1(ByVal sender As System.Object, ByVal e As FarPoint.Win.Spread.LeaveCellEventArgs) Handles fpSpread1.LeaveCell
        With fpSpread1.Sheets(0)
            Dim i As Integer
            ' Only column 0 is reset before the destination cell is highlighted.
            For i = 0 To .RowCount - 1
                .Cells(i, 0).BackColor = System.Drawing.Color.White
            Next
            ' NewRow and NewColumn both -1 means focus is not moving to another cell, so the cell
            ' being left keeps the highlight.
            If e.NewRow = -1 And e.NewColumn = -1 Then
                .Cells(e.Row, e.Column).BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
            Else
                .Cells(e.NewRow, e.NewColumn).BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
            End If

        End With
    End Sub

    Private Sub fpSpread2_CellClick(ByVal sender As System.Object, ByVal e As FarPoint.Win.Spread.CellClickEventArgs) Handles fpSpread2.CellClick
        Dim mark As String
        If opt中点.Checked = True Then
            mark = "・"
        ElseIf opt読点.Checked = True Then
            mark = "、"
        Else
            mark = "　"
        End If
        With fpSpread2.Sheets(0)
            ' Only entries longer than one character are appended, so clicking a heading row adds
            ' nothing. With "木造" present, 中点 checked and row "居宅" clicked, the text becomes
            ' "木造・居宅".
            If Len(.Cells(e.Row, 0).Text) > 1 Then
                If txt種類.Text = "" Then
                    txt種類.Text = .Cells(e.Row, 0).Text
                Else
                    txt種類.Text = txt種類.Text & mark & .Cells(e.Row, 0).Text
                End If
            End If

        End With
    End Sub

    Private Sub fpSpread2_LeaveCell1(ByVal sender As System.Object, ByVal e As FarPoint.Win.Spread.LeaveCellEventArgs) Handles fpSpread2.LeaveCell

        With fpSpread2.Sheets(0)
            ' The cell being left gets back its base colour, yellow for a heading and white
            ' otherwise, before the new cell is marked pale blue (210,210,255).
            If Len(.Cells(e.Row, 0).Text) = 1 Then
                .Cells(e.Row, 0).BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
            Else
                .Cells(e.Row, 0).BackColor = System.Drawing.Color.White
            End If
            If e.NewRow = -1 And e.NewColumn = -1 Then
                .Cells(e.Row, e.Column).BackColor = System.Drawing.Color.FromArgb(CType(CType(210, Byte), Integer), CType(CType(210, Byte), Integer), CType(CType(255, Byte), Integer))

            Else
                .Cells(e.NewRow, e.NewColumn).BackColor = System.Drawing.Color.FromArgb(CType(CType(210, Byte), Integer), CType(CType(210, Byte), Integer), CType(CType(255, Byte), Integer))
            End If
        End With

    End Sub
End Class
