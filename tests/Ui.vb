' The forms share one X display and one UI thread's worth of state: run the tests one at a time.
<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' What the tests do as a user would: start the program, click, read what is painted.
''' </summary>
Friend Module Ui

    ''' <summary>
    ''' Runs the program with args until inspect has seen its main form, then closes that form;
    ''' returns once the program has ended. An exception thrown by inspect is thrown here.
    ''' </summary>
    Sub RunProgram(args As String(), inspect As Action(Of Form))
        Dim failure As Exception = Nothing
        Dim timer As New Timer With {.Interval = 100}
        AddHandler timer.Tick, Sub()
                                   timer.Stop()
                                   Dim main = Application.OpenForms(0)
                                   Try
                                       inspect(main)
                                   Catch ex As Exception
                                       failure = ex
                                   End Try
                                   main.Close()
                               End Sub
        timer.Start()
        Call New Global.WinForms_UltraGrid.My.MyApplication().Run(args)
        timer.Dispose()
        If failure IsNot Nothing Then Throw failure
    End Sub

    ''' <summary>A left click at point, in control's coordinates, as the control receives it.</summary>
    Sub ClickAt(control As Control, point As Point)
        Dim e As New MouseEventArgs(MouseButtons.Left, 1, point.X, point.Y, 0)
        For Each handler In {"OnMouseDown", "OnMouseUp"}
            GetType(Control).GetMethod(handler, Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).Invoke(control, {e})
        Next
    End Sub

    ''' <summary>A card's four texts, as it shows them, joined by "|".</summary>
    Function CardText(card As UserControl1) As String
        Return String.Join("|", card.Heading.Text, card.Name1.Text, card.Contact1.Text, card.Contact2.Text)
    End Function

    ''' <summary>
    ''' The cards the grid paints on the screen, top to bottom, each as its CardText.
    ''' </summary>
    Function PaintedCards(form As Form1) As List(Of String)
        Dim card = DirectCast(form.UltraControlContainerEditor1.RenderingControl, UserControl1)
        Dim painted As New List(Of String)
        Dim record As PaintEventHandler = Sub() painted.Add(CardText(card))
        AddHandler card.Heading.Paint, record
        Using bitmap As New Bitmap(form.UltraGrid1.Width, form.UltraGrid1.Height)
            form.UltraGrid1.DrawToBitmap(bitmap, New Rectangle(Point.Empty, bitmap.Size))
        End Using
        RemoveHandler card.Heading.Paint, record
        Return painted
    End Function

    ''' <summary>
    ''' Runs action, which should show a message box, and returns the box's text; the box is closed at once.
    ''' </summary>
    Function MessageShownBy(action As Action) As String
        Dim text As String = Nothing
        Dim timer As New Timer With {.Interval = 100}
        AddHandler timer.Tick, Sub()
                                   timer.Stop()
                                   Dim box = Application.OpenForms.Cast(Of Form).Last()
                                   ' Mono's message box draws its text itself, from this field.
                                   text = CStr(box.GetType().GetField("msgbox_text", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).GetValue(box))
                                   box.Close()
                               End Sub
        timer.Start()
        action()
        timer.Dispose()
        Return text
    End Function

End Module
