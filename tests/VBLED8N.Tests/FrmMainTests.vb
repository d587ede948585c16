Imports System.IO
Imports System.IO.Ports
Imports System.Windows.Forms
Imports Xunit

' Drives frmMain as the program builds it; the api_com stand-in writes each frame to the file COM<n>.
Public Class FrmMainTests
    ''' <summary>
    ''' Builds the text one send should write: an escape-led value frame ended by a carriage return,
    ''' then an escape-led label frame.
    ''' </summary>
    Private Shared Function Frames(value As String, label As String) As String
        Return Chr(27) & "QA" & value & vbCr & Chr(27) & "s" & label
    End Function

    ''' <summary>
    ''' Searches nested controls too; no match fails at index 0 and a wrong type fails the cast.
    ''' </summary>
    Private Shared Function Find(Of T As Control)(form As Form, name As String) As T
        Return CType(form.Controls.Find(name, True)(0), T)
    End Function

    Private Shared Function ShownForm() As frmMain
        Dim form As New frmMain()
        form.Show()
        ' Files are removed after Show, so a test sees only what is written after the form is up.
        File.Delete("COM0")
        File.Delete("COM3")
        Return form
    End Function

    Private Shared Function OnCom3(form As frmMain) As frmMain
        Dim ports = Find(Of ComboBox)(form, "cbComport")
        ' Items.Add returns the new index, so COM3 is added and selected in one step.
        ports.SelectedIndex = ports.Items.Add("COM3")
        Return form
    End Function

    <Fact>
    Public Sub StartListsTheSerialPorts()
        Using form = ShownForm()
            Dim listed = Find(Of ComboBox)(form, "cbComport").Items.Cast(Of String)()
            Assert.Equal(SerialPort.GetPortNames(), listed)
        End Using
    End Sub

    <Fact>
    Public Sub SendButtonSendsValueAndLabelToSelectedPort()
        Using form = OnCom3(ShownForm())
            Find(Of TextBox)(form, "txtNumber").Text = "250"
            Find(Of Button)(form, "Button1").PerformClick()
            Assert.Equal(Frames("250", "0"), File.ReadAllText("COM3"))
        End Using
    End Sub

    <Fact>
    Public Sub PortThatCannotOpenIsReportedToTheUser()
        Using form = OnCom3(ShownForm())
            Dim dialog As Form = Nothing
            ' A folder named COM3 blocks the file write, so the send cannot open the port.
            Directory.CreateDirectory("COM3")
            Try
                ' The click blocks in a modal dialog while this timer keeps ticking; it closes the
                ' first open form other than frmMain and keeps it for the assert.
                Using closer As New Timer() With {.Interval = 200}
                    AddHandler closer.Tick, Sub()
                                                dialog = Application.OpenForms.Cast(Of Form)().FirstOrDefault(Function(open) open IsNot form)
                                                If dialog IsNot Nothing Then dialog.Close()
                                            End Sub
                    closer.Start()
                    Find(Of Button)(form, "Button1").PerformClick()
                End Using
            Finally
                ' Runs even if the click throws, so later tests can write COM3 again.
                Directory.Delete("COM3")
            End Try
            Assert.NotNull(dialog)
        End Using
    End Sub

    <Fact>
    Public Sub CheckingALabelSendsItsDigitFromBothButtons()
        Using form = OnCom3(ShownForm())
            ' Only checking the radio button triggers the sends; each frame pair carries label 1.
            Find(Of RadioButton)(form, "price").Checked = True
            Assert.Equal(Frames("1000", "1") & Frames("1000", "1"), File.ReadAllText("COM3"))
        End Using
    End Sub

    <Fact>
    Public Sub NoSelectedPortSendsToPortZero()
        Using form = ShownForm()
            ' With no port chosen, the send falls back to COM0 using value 1000 and label 0.
            Find(Of Button)(form, "Button1").PerformClick()
            Assert.Equal(Frames("1000", "0"), File.ReadAllText("COM0"))
            Assert.False(File.Exists("COM3"))
        End Using
    End Sub
End Class
