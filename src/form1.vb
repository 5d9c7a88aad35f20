Imports System.Windows.Forms
Imports OmniRig.OmniRigX
Imports OmniRig

''' <summary>
''' Polls the rig through OmniRig on a timer to show its frequency and mode, and sends a frequency
''' and mode either from the typed value or from six stored band presets. The preset frequencies are
''' kept in hertz in six Double fields that form1_Load seeds. A right-click on a preset button arms
''' Button1 by putting that preset's caption into FreqButtonControl and onto Button1. The next
''' Button1 click then stores the typed MHz value into that preset instead of tuning. Every handler
''' creates its own OmniRigX and works through Rig1, so no rig object is shared between calls.
''' </summary>
Public Class form1
    ''' <summary>
    ''' Preset frequencies in hertz. form1_Load sets them, and only Button1_Click overwrites them
    ''' while a preset is armed, so each start resets them to the load values.
    ''' </summary>
    Dim SixFM, SixSSb, TwoFM, TwoSSB, SeventyFM, SeventySSB As Double
    ''' <summary>
    ''' Holds either "Set freq", meaning Button1 tunes the rig, or a preset caption, meaning Button1
    ''' stores into that preset. The text must match the strings compared in Button1_Click exactly.
    ''' </summary>
    Dim FreqButtonControl As String
    Public Shared Shadows ReadOnly Property MouseButtons() As System.Windows.Forms.MouseButtons
        Get
        End Get
    End Property
    Private Sub TextBox1_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        MsgBox("Input was  " & TextBox1.Text)
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Dim FreqCheck As Double
        Dim rig As OmniRig.OmniRigX
        rig = New OmniRig.OmniRigX
        ' Only this block tunes. It is tested before the preset branches, so a click that stores a
        ' preset and resets the state to "Set freq" does not also tune on that same click.
        If FreqButtonControl = "Set freq" Then
            If IsNumeric(TextBox1.Text) Then
                ' The typed text is in MHz and is used only when it is a number. For example,
                ' "145.5" sends 145500000 Hz. Otherwise FreqCheck takes the rig's own frequency and
                ' only the mode is sent.
                FreqCheck = TextBox1.Text
                rig.Rig1.Freq = TextBox1.Text * 1000000
            Else
                FreqCheck = rig.Rig1.Freq / 1000000
            End If
            ' Each mode radio button is cleared after its mode is sent, so a mode is applied once
            ' and later clicks only retune.
            If RadioButton1.Checked Then
                rig.Rig1.Mode = 1073741824 'FM
                RadioButton1.Checked = False
            End If
            If RadioButton2.Checked Then
                ' The SSB value depends on the typed MHz. For 14.2 it sends 33554432, which
                ' Timer1_Tick reads back as &H2000000. For 7.1, or an empty box on a rig below
                ' 10 MHz, it sends 67108864, read back as &H4000000.
                If FreqCheck > 10 Then
                    rig.Rig1.Mode = 33554432 'SSB AFTER 10
                Else
                    rig.Rig1.Mode = 67108864 'SSB BEEFORE 10

                End If
                RadioButton2.Checked = False
            End If
            If RadioButton3.Checked Then
                rig.Rig1.Mode = 8388608 'CW
                RadioButton3.Checked = False
            End If
        End If
        ' Each preset branch stores the typed MHz as hertz in its field, so "50.2" becomes
        ' 50200000, and then returns Button1 to tuning. An empty box, or text that is not a number,
        ' leaves the field unchanged but still disarms Button1.
        If FreqButtonControl = "6M FM" Then
            If IsNumeric(TextBox1.Text) Then

                SixFM = TextBox1.Text * 1000000
            End If
            Button1.Text = "Set freq"
            FreqButtonControl = "Set freq"
        End If
        If FreqButtonControl = "6M SSB" Then
            If IsNumeric(TextBox1.Text) Then

                SixSSb = TextBox1.Text * 1000000
            End If
            Button1.Text = "Set freq"
            FreqButtonControl = "Set freq"
        End If
        If FreqButtonControl = "2M FM" Then
            If IsNumeric(TextBox1.Text) Then

                TwoFM = TextBox1.Text * 1000000
            End If
            Button1.Text = "Set freq"
            FreqButtonControl = "Set freq"

        End If
        If FreqButtonControl = "2M SSB" Then
            If IsNumeric(TextBox1.Text) Then

                TwoSSB = TextBox1.Text * 1000000
            End If
            Button1.Text = "Set freq"
            FreqButtonControl = "Set freq"
        End If
        If FreqButtonControl = "70CM FM" Then
            If IsNumeric(TextBox1.Text) Then

                SeventyFM = TextBox1.Text * 1000000
            End If
            Button1.Text = "Set freq"
            FreqButtonControl = "Set freq"

        End If
        If FreqButtonControl = "70CM SSB" Then
            If IsNumeric(TextBox1.Text) Then

                SeventySSB = TextBox1.Text * 1000000
            End If
            Button1.Text = "Set freq"
            FreqButtonControl = "Set freq"
        End If
        ' Cleared in every state, so each value has to be typed again.
        TextBox1.Text = ""
        
    End Sub

    Private Sub TextBox1_TextChanged_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox1.TextChanged

    End Sub

    ''' <summary>
    ''' Each preset button sends the stored hertz and then a fixed mode. Every SSB preset sends
    ''' 33554432, the same value Button1 picks above 10 MHz.
    ''' </summary>
    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        Dim rig As OmniRig.OmniRigX
        rig = New OmniRig.OmniRigX
        rig.Rig1.Freq = SixSSb
        rig.Rig1.Mode = 33554432 'SSB
    End Sub

    ''' <summary>
    ''' FM presets send 1073741824, which Timer1_Tick reads back as &amp;H40000000 and shows as FM.
    ''' </summary>
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Dim rig As OmniRig.OmniRigX
        rig = New OmniRig.OmniRigX
        rig.Rig1.Freq = SixFM
        rig.Rig1.Mode = 1073741824 'FM
    End Sub

    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click
        Dim rig As OmniRig.OmniRigX
        rig = New OmniRig.OmniRigX
        rig.Rig1.Freq = TwoFM
        rig.Rig1.Mode = 1073741824 'FM
    End Sub

    Private Sub Button5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button5.Click
        Dim rig As OmniRig.OmniRigX
        rig = New OmniRig.OmniRigX
        rig.Rig1.Freq = TwoSSB
        rig.Rig1.Mode = 33554432 'SSB
    End Sub

    Private Sub Button6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button6.Click
        Dim rig As OmniRig.OmniRigX
        rig = New OmniRig.OmniRigX
        rig.Rig1.Freq = SeventyFM
        rig.Rig1.Mode = 1073741824 'FM
    End Sub

    Private Sub Button7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button7.Click
        Dim rig As OmniRig.OmniRigX
        rig = New OmniRig.OmniRigX
        rig.Rig1.Freq = SeventySSB
        rig.Rig1.Mode = 33554432 'SSB
    End Sub

    ''' <summary>
    ''' Runs every 850 ms because Timer1 is enabled in the designer. Each tick reads mode and
    ''' frequency from a new OmniRigX.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        Dim ModeName As String
        Dim FreqtimerDecimal, DecimalControl As Decimal
        Dim ModeVar As Integer
        Dim rig As OmniRig.OmniRigX

        ModeName = ""
        
        rig = New OmniRig.OmniRigX
        ModeVar = rig.Rig1.Mode
        ' A mode value not listed here leaves Label2 blank. CW, SSB and RTTY are each matched by
        ' two values.
        If ModeVar = &H20000000 Then ModeName = "AM"
        If ModeVar = &H1000000 Then ModeName = "CW"
        If ModeVar = &H800000 Then ModeName = "CW"
        If ModeVar = &H40000000 Then ModeName = "FM"
        If ModeVar = &H4000000 Then ModeName = "SSB" '10 Meters
        If ModeVar = &H2000000 Then ModeName = "SSB" '2M/70CM
        If ModeVar = &H10000000 Then ModeName = "RTTY" 'Tryed but not sure
        If ModeVar = &H8000000 Then ModeName = "RTTY" 'Not sure

        ' Adding and then subtracting 0.00001 as Decimal leaves the result with a scale of five
        ' places, so the label shows five decimals. For example, 144150000 Hz becomes 144.15, then
        ' 144.15001, then 144.15000.
        FreqtimerDecimal = rig.Rig1.Freq / 1000000
        DecimalControl = 0.00001
        FreqtimerDecimal = FreqtimerDecimal + DecimalControl
        FreqtimerDecimal = FreqtimerDecimal - DecimalControl
        Label1.Text = FreqtimerDecimal
        Label2.Text = ModeName
    End Sub

    Private Sub Button8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button8.Click
        Dim rig As OmniRig.OmniRigX
        rig = New OmniRig.OmniRigX
        ' Setting DialogVisible to True shows OmniRig's setup dialog. This form never sets it back
        ' to False.
        rig.DialogVisible = True
    End Sub

    ''' <summary>
    ''' End stops the process at once, so the form's normal closing events do not run.
    ''' </summary>
    Private Sub Button9_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button9.Click
        End
    End Sub

    Private Sub RadioButton2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton2.CheckedChanged

    End Sub

    Private Sub Button7_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Button7.MouseDown
        ' Only a right press arms Button1. Button1's caption and FreqButtonControl both take this
        ' button's caption, which Button1_Click compares to choose the SeventySSB field.
        If e.Button = MouseButtons.Right Then
            Button1.Text = "70CM SSB"
            FreqButtonControl = "70CM SSB"
        End If
    End Sub

    Private Sub Button6_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Button6.MouseDown
        If e.Button = MouseButtons.Right Then
            Button1.Text = "70CM FM"
            FreqButtonControl = "70CM FM"
        End If
    End Sub

    Private Sub Button5_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Button5.MouseDown
        If e.Button = MouseButtons.Right Then
            Button1.Text = "2M SSB"
            FreqButtonControl = "2M SSB"
        End If
    End Sub

    Private Sub Button4_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Button4.MouseDown
        If e.Button = MouseButtons.Right Then
            Button1.Text = "2M FM"
            FreqButtonControl = "2M FM"
        End If
    End Sub

    Private Sub Button3_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Button3.MouseDown
        If e.Button = MouseButtons.Right Then
            Button1.Text = "6M SSB"
            FreqButtonControl = "6M SSB"
        End If
    End Sub

    ''' <summary>
    ''' Same pattern for 6M FM. Arming a second preset before clicking Button1 replaces the first,
    ''' because only the last caption is kept.
    ''' </summary>
    Private Sub Button2_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Button2.MouseDown
        If e.Button = MouseButtons.Right Then
            Button1.Text = "6M FM"
            FreqButtonControl = "6M FM"
        End If
    End Sub

    ''' <summary>
    ''' Defaults are in hertz, so 146500000 is 146.5 MHz. FreqButtonControl starts in the tuning
    ''' state, so Button1 tunes until a preset is armed.
    ''' </summary>
    Private Sub form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        SixFM = 52525000
        SixSSb = 50150000
        TwoFM = 146500000
        TwoSSB = 144150000
        SeventyFM = 439000000
        SeventySSB = 432100000
        FreqButtonControl = "Set freq"
    End Sub
End Class
