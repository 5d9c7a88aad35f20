''' <summary>
''' Each job of form1, driven through its own controls and read back through a new OmniRigX. One
''' class, because every OmniRigX reaches the same rig.
''' </summary>
Public Class Form1Tests
    ''' <summary>
    ''' Shows the form so that its controls and their handles exist before the tests click buttons
    ''' or fire ticks. Each test disposes the form through Using.
    ''' </summary>
    Private Shared Function Started() As Rig_Control__V1.form1
        Dim form As New Rig_Control__V1.form1
        form.Show()
        Return form
    End Function

    ''' <summary>
    ''' Every call makes a new OmniRigX, but Rig1 is shared. So this reads back whatever form1 sent
    ''' through its own instance.
    ''' </summary>
    Private Shared Function Rig() As OmniRig.RigX
        Return New OmniRig.OmniRigX().Rig1
    End Function

    ''' <summary>
    ''' Control has no public way to raise a right-button mouse-down. So the protected OnMouseDown
    ''' is called through reflection, with one click at point (5, 5).
    ''' </summary>
    Private Shared Sub RightPress(ByVal button As Button)
        GetType(Control).GetMethod("OnMouseDown", BindingFlags.NonPublic Or BindingFlags.Instance) _
            .Invoke(button, New Object() {New MouseEventArgs(MouseButtons.Right, 1, 5, 5, 0)})
    End Sub

    ''' <summary>
    ''' Runs the protected OnTick directly. The form's tick handler then runs once, synchronously,
    ''' without waiting for the timer interval.
    ''' </summary>
    Private Shared Sub Tick(ByVal form As Rig_Control__V1.form1)
        GetType(Timer).GetMethod("OnTick", BindingFlags.NonPublic Or BindingFlags.Instance) _
            .Invoke(form.Timer1, New Object() {EventArgs.Empty})
    End Sub

    <Fact>
    Public Sub SetFreqTunesToTypedMHzWithFM()
        Using form = Started()
            ' 145.5 MHz times 1,000,000 gives the 145500000 Hz that is asserted. A successful send
            ' then clears the box and unchecks the radio button.
            form.TextBox1.Text = "145.5"
            form.RadioButton1.Checked = True
            form.Button1.PerformClick()
            Assert.Equal(145500000, Rig().Freq)
            Assert.Equal(1073741824, Rig().Mode)
            Assert.Equal("", form.TextBox1.Text)
            Assert.False(form.RadioButton1.Checked)
            ' Text that is not a number leaves the rig's frequency unchanged.
            form.TextBox1.Text = "abc"
            form.Button1.PerformClick()
            Assert.Equal(145500000, Rig().Freq)
        End Using
    End Sub

    <Fact>
    Public Sub SidebandFollowsTenMHzAndEmptyBoxKeepsFrequency()
        Using form = Started()
            form.TextBox1.Text = "14.2"
            form.RadioButton2.Checked = True
            form.Button1.PerformClick()
            Assert.Equal(33554432, Rig().Mode)
            ' The same RadioButton2 gives different Mode values for 14.2 and 7.1.
            form.TextBox1.Text = "7.1"
            form.RadioButton2.Checked = True
            form.Button1.PerformClick()
            Assert.Equal(67108864, Rig().Mode)
            ' The box is empty after the last send, so only the mode changes and the frequency
            ' stays at 7100000.
            form.RadioButton3.Checked = True
            form.Button1.PerformClick()
            Assert.Equal(7100000, Rig().Freq)
            Assert.Equal(8388608, Rig().Mode)
        End Using
    End Sub

    <Fact>
    Public Sub PresetSendsItsFrequencyAndMode()
        Using form = Started()
            form.Button7.PerformClick()
            Assert.Equal(432100000, Rig().Freq)
            Assert.Equal(33554432, Rig().Mode)
        End Using
    End Sub

    <Fact>
    Public Sub RightPressArmsSetFreqToStoreIntoThePreset()
        Using form = Started()
            Rig().Freq = 50000000
            ' Arming relabels Button1. The next Set freq stores 145 MHz into Button4 instead of
            ' tuning, so Freq stays at 50000000 until Button4 is clicked.
            RightPress(form.Button4)
            Assert.Equal("2M FM", form.Button1.Text)
            form.TextBox1.Text = "145"
            form.Button1.PerformClick()
            Assert.Equal(50000000, Rig().Freq)
            Assert.Equal("Set freq", form.Button1.Text)
            form.Button4.PerformClick()
            Assert.Equal(145000000, Rig().Freq)

            ' Clicking Set freq with an empty box disarms Button1, and the preset keeps 145 MHz.
            RightPress(form.Button4)
            form.Button1.PerformClick()
            Assert.Equal("Set freq", form.Button1.Text)
            Rig().Freq = 50000000
            form.Button4.PerformClick()
            Assert.Equal(145000000, Rig().Freq)

            RightPress(form.Button4)
            form.TextBox1.Text = "abc"
            form.Button1.PerformClick()
            Assert.Equal("Set freq", form.Button1.Text)
        End Using
    End Sub

    <Fact>
    Public Sub TickShowsFrequencyAndMode()
        Using form = Started()
            ' 144150000 Hz is shown as MHz with five decimals. An unrecognised mode such as 12345
            ' blanks Label2.
            Rig().Freq = 144150000
            Rig().Mode = &H2000000
            Tick(form)
            Assert.Equal("144.15000", form.Label1.Text)
            Assert.Equal("SSB", form.Label2.Text)
            Rig().Mode = 12345
            Tick(form)
            Assert.Equal("", form.Label2.Text)
        End Using
    End Sub

    <Fact>
    Public Sub RigSetupShowsTheSetupWindow()
        Using form = Started()
            Dim rig As New OmniRig.OmniRigX
            form.Button8.PerformClick()
            Assert.True(rig.DialogVisible)
            ' Hides the shared setup window so it does not stay open after this test.
            rig.DialogVisible = False
        End Using
    End Sub
End Class
