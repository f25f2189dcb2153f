Imports System.Reflection

''' <summary>
''' Drives the editor as a user would: a folder holding characters/, private members reached by
''' reflection, and a timer that answers the modal dialogs a step opens.
''' </summary>
Module Harness
    Public Const CHAR_CODE As String = "dfh943ooJLM3"
    Private Const ALL As BindingFlags = BindingFlags.Instance Or BindingFlags.NonPublic Or BindingFlags.Public

    Public ReadOnly DefaultKeys As String() = {"intro", "stand", "walk", "crouch_down", "crouching_idle", "jump_up", "jump_forward",
        "jump_back", "block_standing", "block_high", "block_low", "standing_recoil", "crouching_recoil", "jumping_recoil", "tripped",
        "launched", "falling", "knockdown", "recover", "dizzy", "chip_ko", "victory"}

    ' Makes a new working folder whose characters/ holds a sheet of three 40 x 60 frames (red,
    ' green, blue), a mugshot, a projectile with its sheet, a PCM wave, a text file named .wav and
    ' tester.xml, a character that uses them all; the editor's paths are relative to it.
    Function NewWorkFolder() As String
        Dim root = Path.Combine(Path.GetTempPath(), "chared-" + Guid.NewGuid().ToString("N"))
        Dim chars = Path.Combine(root, "characters")
        Directory.CreateDirectory(chars)
        Using sheet As New Bitmap(120, 60), g = Graphics.FromImage(sheet)
            g.FillRectangle(Brushes.Red, 0, 0, 40, 60)
            g.FillRectangle(Brushes.Lime, 40, 0, 40, 60)
            g.FillRectangle(Brushes.Blue, 80, 0, 40, 60)
            sheet.Save(Path.Combine(chars, "sheet.png"), Imaging.ImageFormat.Png)
        End Using
        Using mug As New Bitmap(20, 20)
            mug.Save(Path.Combine(chars, "mug.png"), Imaging.ImageFormat.Png)
        End Using
        Using proj As New Bitmap(64, 16), g = Graphics.FromImage(proj)
            g.Clear(Color.Orange)
            proj.Save(Path.Combine(chars, "proj.png"), Imaging.ImageFormat.Png)
        End Using
        File.WriteAllText(Path.Combine(chars, "proj.xml"),
            "<sidewalk_champion><projectile spritesheet=""proj.png"" width=""32"" height=""16"" first_loop_frame=""0"" first_collision_frame=""1"">" +
            "<frame duration=""1""><hitbox x_offset=""0"" y_offset=""0"" width=""32"" height=""16"" damage=""1"" hitstun=""1"" blockstun=""1"" knockback=""1"" dizzy_stun=""1"" effect=""0"" high_block=""0"" low_block=""0""/></frame>" +
            "<frame duration=""1""/></projectile><verification code=""f849udjQMoh7""/></sidewalk_champion>")
        File.WriteAllBytes(Path.Combine(chars, "hit.wav"), PcmWave())
        File.WriteAllText(Path.Combine(chars, "fake.wav"), "not a wave")
        File.WriteAllText(Path.Combine(chars, "tester.xml"), CharacterXml())
        Environment.CurrentDirectory = root
        Return chars
    End Function

    Function PcmWave() As Byte()
        Dim ms As New MemoryStream
        Dim w As New BinaryWriter(ms)
        w.Write(Text.Encoding.ASCII.GetBytes("RIFF")) : w.Write(36 + 800) : w.Write(Text.Encoding.ASCII.GetBytes("WAVEfmt "))
        w.Write(16) : w.Write(CShort(1)) : w.Write(CShort(1)) : w.Write(8000) : w.Write(8000) : w.Write(CShort(1)) : w.Write(CShort(8))
        w.Write(Text.Encoding.ASCII.GetBytes("data")) : w.Write(800) : w.Write(New Byte(799) {})
        Return ms.ToArray()
    End Function

    ' Two actions: Punch (three frames; the first has a hurtbox, a hitbox, a projectile and an SFX)
    ' and Kick (one frame). Walk and victory point at Kick.
    Function CharacterXml(Optional sfx As String = "hit.wav", Optional mugshot As String = "mug.png", Optional moveY As String = "-2") As String
        Dim actionHead = " x_offset=""0"" condition=""0"" multi_hit=""0"" priority=""1"" meter_gain=""0"" meter_needed=""0"" proximity=""0"" start_counter_frame=""0"">"
        Dim defaults = String.Join("", DefaultKeys.Select(Function(k) String.Format("<{0}>{1}</{0}>", k, If(k = "walk" Or k = "victory", 1, 0))))
        Return "<sidewalk_champion><character name=""Tester"" stamina=""1000"" speed=""80"" stun_threshold=""100"" mugshot=""" + mugshot + """>" +
            "<action name=""Punch"" filepath=""sheet.png"" width=""40"" height=""60""" + actionHead +
            "<frame duration=""2"" cancelable=""0"" move_x=""3"" move_y=""" + moveY + """ sfx=""" + sfx + """>" +
            "<hurtbox x_offset=""5"" y_offset=""5"" width=""20"" height=""30""/>" +
            "<hitbox x_offset=""10"" y_offset=""10"" width=""15"" height=""10"" damage=""10"" hitstun=""5"" blockstun=""3"" knockback=""4"" dizzy_stun=""2"" effect=""1"" high_block=""1"" low_block=""0""/>" +
            "<projectile filepath=""proj.xml"" x_offset=""10"" y_offset=""20"" x_speed=""60"" y_speed=""0""/></frame>" +
            "<frame duration=""2"" cancelable=""1"" move_x=""0"" move_y=""0"" sfx=""""/><frame duration=""2"" cancelable=""0"" move_x=""0"" move_y=""0"" sfx=""""/>" +
            "<input_list><input_step><input>down</input></input_step></input_list></action>" +
            "<action name=""Kick"" filepath=""sheet.png"" width=""40"" height=""60""" + actionHead +
            "<frame duration=""1"" cancelable=""0"" move_x=""0"" move_y=""0"" sfx=""""/><input_list/></action>" +
            "<default_actions>" + defaults + "</default_actions></character><verification code=""" + CHAR_CODE + """/></sidewalk_champion>"
    End Function

    ' A shown Form1 with nothing loaded.
    Function StartEditor() As Character_Editor.Form1
        Dim editor As New Character_Editor.Form1
        editor.Show()
        Pump()
        Return editor
    End Function

    ' A shown Form1 with characters/tester.xml loaded through File > Load Character.
    Function StartWithTester(dialogs As DialogDriver) As Character_Editor.Form1
        Dim chars = NewWorkFolder()
        Dim editor = StartEditor()
        dialogs.FilePath = Path.Combine(chars, "tester.xml")
        editor.menuFileOptionLoad.PerformClick()
        Pump()
        Return editor
    End Function

    Sub Pump(Optional milliseconds As Integer = 60)
        Dim until = DateTime.Now.AddMilliseconds(milliseconds)
        Do
            Application.DoEvents()
            Threading.Thread.Sleep(5)
        Loop While DateTime.Now < until
    End Sub

    Function GetField(target As Object, name As String) As Object
        Return target.GetType().GetField(name, ALL).GetValue(target)
    End Function

    Function CallPrivate(target As Object, name As String, ParamArray args As Object()) As Object
        Dim method = target.GetType().GetMethods(ALL).First(Function(m) m.Name = name AndAlso m.GetParameters().Length = args.Length)
        Return method.Invoke(target, args)
    End Function

    Function Loaded(editor As Character_Editor.Form1) As Character_Editor.Character
        Return GetField(editor, "activeCharacter")
    End Function

    ' Raises a control's event through its protected On... method, as the control does for a user.
    Sub Raise(control As Object, onMethod As String, Optional args As EventArgs = Nothing)
        Dim method = control.GetType().GetMethods(ALL).First(Function(m) m.Name = onMethod AndAlso m.GetParameters().Length = 1)
        method.Invoke(control, {If(args, EventArgs.Empty)})
        Pump(10)
    End Sub

    ' Types into a text box or number box, then leaves it.
    Sub TypeAndLeave(box As Control, value As String)
        box.Focus()
        box.Text = value
        Pump(10)
        Raise(box, "OnLeave")
    End Sub

    Sub PressKey(form As Form, key As Keys)
        Raise(form, "OnKeyDown", New KeyEventArgs(key))
        Raise(form, "OnKeyUp", New KeyEventArgs(key And Keys.KeyCode))
    End Sub

    ' Real key presses (xdotool key names) to the form's focused control, as a user types them.
    Sub XdoKeys(form As Form, keys As String)
        Xdo("search --name """ + form.Text + """ windowfocus --sync key --delay 30 " + keys)
    End Sub

    ' A real click of the left button at a point of a control, as a user clicks it.
    Sub XdoClick(target As Control, x As Integer, y As Integer)
        Dim point = target.PointToScreen(New Point(x, y))
        Xdo(String.Format("mousemove {0} {1} click 1", point.X, point.Y))
    End Sub

    Private Sub Xdo(arguments As String)
        Dim xdotool = Process.Start(New ProcessStartInfo("xdotool", arguments) With {.UseShellExecute = False})
        Do Until xdotool.HasExited
            Pump(20)
        Loop
        Pump()
    End Sub

    Function Pixel(canvas As Control, x As Integer, y As Integer) As Color
        Using image As New Bitmap(canvas.Width, canvas.Height)
            canvas.DrawToBitmap(image, New Rectangle(0, 0, canvas.Width, canvas.Height))
            Return image.GetPixel(x, y)
        End Using
    End Function
End Module

''' <summary>
''' While it lives, a timer answers every message box with Answer (keeping its caption), fills
''' every file dialog with FilePath and hands other dialogs, by type name, to OnDialog. Each
''' answer runs from the message loop, so an answer may open the next modal dialog.
''' </summary>
Public Class DialogDriver
    Implements IDisposable

    Public ReadOnly Captions As New List(Of String)
    Public Answer As DialogResult = DialogResult.Yes
    Public FilePath As String
    Public ReadOnly OnDialog As New Dictionary(Of String, Action(Of Form))
    Public InputText As String
    Private ReadOnly timer As New Timer With {.Interval = 20}
    Private ReadOnly handled As New HashSet(Of Form)

    Public Sub New()
        AddHandler timer.Tick, AddressOf answerDialogs
        timer.Start()
    End Sub

    Private Sub answerDialogs(sender As Object, e As EventArgs)
        handled.RemoveWhere(Function(f) Not f.Visible)
        For Each dialog As Form In Application.OpenForms.Cast(Of Form)().ToList()
            If Not dialog.Visible OrElse handled.Contains(dialog) Then Continue For
            Dim name = dialog.GetType().Name
            If name = "MessageBoxForm" Then
                Captions.Add(dialog.Text)
                dialog.DialogResult = Answer
            ElseIf name = "DialogForm" Then
                handled.Add(dialog)
                Dim fileBox = dialog.Controls.OfType(Of ComboBox)().Where(Function(c) c.GetType() Is GetType(ComboBox)).OrderBy(Function(c) c.Top).First()
                Dim accept = dialog.Controls.OfType(Of Button)().First(Function(b) b.Text = "Save" Or b.Text = "Open")
                fileBox.Text = FilePath
                dialog.BeginInvoke(New MethodInvoker(AddressOf accept.PerformClick))
            ElseIf dialog.GetType() Is GetType(Form) AndAlso dialog.Controls.OfType(Of TextBox)().Any() Then
                ' The run-time's InputBox is a plain Form with a text box and an OK button.
                handled.Add(dialog)
                dialog.Controls.OfType(Of TextBox)().First().Text = InputText
                dialog.BeginInvoke(New MethodInvoker(AddressOf CType(dialog.AcceptButton, Button).PerformClick))
            ElseIf OnDialog.ContainsKey(name) Then
                handled.Add(dialog)
                Dim answer = OnDialog(name)
                ' A step that throws closes its dialog, so the test fails instead of waiting on it.
                dialog.BeginInvoke(New MethodInvoker(Sub()
                                                         Try
                                                             answer(dialog)
                                                         Catch
                                                             dialog.Close()
                                                         End Try
                                                     End Sub))
            End If
        Next
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        timer.Dispose()
        For Each f As Form In Application.OpenForms.Cast(Of Form)().ToList()
            f.Dispose()
        Next
    End Sub
End Class
