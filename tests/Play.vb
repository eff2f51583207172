''' <summary>
''' Drives FrmMain as a player and its clock would: each event goes in through the control, menu
''' item, timer or tray icon that raises it, and each message box is answered by clicking a button.
''' </summary>
Module Play
    Private Const Members As BindingFlags = BindingFlags.Instance Or BindingFlags.NonPublic Or BindingFlags.Public

    Function Open() As FrmMain
        Dim f As New FrmMain()
        f.Show()
        Return f
    End Function

    ''' <summary>Raises an event through the protected or private On… method that raises it.</summary>
    Sub Raise(target As Object, method As String, Optional e As EventArgs = Nothing)
        target.GetType().GetMethod(method, Members).Invoke(target, {If(e, EventArgs.Empty)})
    End Sub

    Sub Tick(f As FrmMain)
        Raise(f.Tm1, "OnTick")
    End Sub

    Function Squares(f As FrmMain) As PictureBox()
        Return {f.PicBox1, f.PicBox2, f.PicBox3, f.PicBox4, f.PicBox5, f.PicBox6, f.PicBox7, f.PicBox8, f.PicBox9}
    End Function

    ''' <summary>Whether the image is the resource of that name; the placeholders differ in colour.</summary>
    Function Shows(image As Image, name As String) As Boolean
        Dim expected = CType(Global.叫醒她.My.Resources.ResourceManager.GetObject(name), Bitmap)
        Return CType(image, Bitmap).GetPixel(0, 0) = expected.GetPixel(0, 0)
    End Function

    ''' <summary>Ticks until one square shows the figure, and gives that square.</summary>
    Function Figure(f As FrmMain) As PictureBox
        For i = 1 To 2
            Tick(f)
            Dim shown = Array.FindAll(Squares(f), Function(p) Shows(p.Image, "SleepyImg"))
            If shown.Length = 1 Then Return shown(0)
        Next
        Throw New InvalidOperationException("no figure on the board")
    End Function

    Sub Hit(f As FrmMain)
        Raise(Figure(f), "OnClick")
    End Sub

    Sub Miss(f As FrmMain)
        Dim square = Figure(f)
        Raise(Array.Find(Squares(f), Function(p) p IsNot square), "OnClick")
    End Sub

    ''' <summary>
    ''' Clicks this button of the next message box; the list gets the box's title and text, and
    ''' whether Tm1 was running while it was open.
    ''' </summary>
    Function Answer(f As FrmMain, button As String) As List(Of (Title As String, Text As String, Ticking As Boolean))
        Dim boxes As New List(Of (Title As String, Text As String, Ticking As Boolean))
        Dim t As New Timer With {.Interval = 50}
        AddHandler t.Tick, Sub()
                               If f.IsDisposed Then t.Dispose() : Return
                               For Each box As Form In New ArrayList(Application.OpenForms)
                                   Dim text = box.GetType().GetField("msgbox_text", Members)
                                   If text IsNot Nothing Then
                                       t.Dispose()
                                       boxes.Add((box.Text, CStr(text.GetValue(box)), f.Tm1.Enabled))
                                       For Each c As Control In box.Controls
                                           If c.Text = button Then CType(c, Button).PerformClick()
                                       Next
                                   End If
                               Next
                           End Sub
        t.Start()
        Return boxes
    End Function
End Module
