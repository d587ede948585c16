' Drives a device on a serial port through functions from api_com.dll. At load the port list is
' filled, and each button click or change of an option box runs Display. Display reopens the
' chosen port at 2400 baud with com_init before any com_send, then sends two escape sequences.
Imports System
Imports System.IO.Ports
Imports System.Runtime.InteropServices

Public Class frmMain
    Declare Function com_init Lib "api_com.dll" (ByVal com As Int32, ByVal baud As Int32) As Boolean

    Declare Function com_send Lib "api_com.dll" (ByVal buf As String, ByVal lens As Int64) As Boolean

    Declare Function com_rest Lib "api_com.dll" () As Boolean

    Private Sub frmMain_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
        ComportList()
    End Sub

    Private Sub Display()
        Dim comport_name, Display_value As String
        Dim comport_int As Integer
        Try
            ' "COM3" becomes "3"; with nothing selected, SelectedItem is Nothing, ToString throws,
            ' and the fallback is "0".
            comport_name = cbComport.SelectedItem.ToString.Replace("COM", "")

        Catch ex As Exception
            comport_name = "0"
        End Try

        comport_int = 0

        Try
            ' A remainder that is not a number also ends up as port 0.
            comport_int = CInt(comport_name)
        Catch ex As Exception
            comport_int = 0
        End Try
        If Not com_init(comport_int, 2400) Then        'connect comport
            MsgBox("Cannot open COM" & comport_int)
            Exit Sub
        End If
        ' ESC, "QA", the text box contents, then a carriage return.
        Display_value = Chr(27) & "QA" & txtNumber.Text & vbCr
        com_send(Display_value, Len(Display_value))        'send data
        ' ESC "s" gets one digit per checked box, in the order 0 to 4: with price and Charge
        ' checked it is ESC "s13", and with none checked just ESC "s".
        Display_value = Chr(27) & "s"
        If None.Checked Then
            Display_value = Display_value & "0"
        End If
        If price.Checked Then
            Display_value = Display_value & "1"
        End If
        If Amount.Checked Then
            Display_value = Display_value & "2"
        End If
        If Charge.Checked Then
            Display_value = Display_value & "3"
        End If
        If Change.Checked Then
            Display_value = Display_value & "4"
        End If
        com_send(Display_value, Len(Display_value))
    End Sub

    Private Sub Button1_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Button1.Click
        Display()
    End Sub

    Private Sub ComportList()
        Dim portName As String
        ' Items are appended, not replaced, and this runs only once, at load.
        Dim portNames() As String = SerialPort.GetPortNames()

        For Each portName In portNames
            cbComport.Items.Add(portName)
        Next
    End Sub

    ''' <summary>
    ''' Each option handler resends both sequences on every check state change of its box.
    ''' </summary>
    Private Sub None_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles None.CheckedChanged
        Display()
    End Sub

    Private Sub price_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles price.CheckedChanged
        Display()
    End Sub

    Private Sub Amount_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles Amount.CheckedChanged
        Display()
    End Sub

    Private Sub Charge_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles Charge.CheckedChanged
        Display()
    End Sub

    Private Sub Change_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles Change.CheckedChanged
        Display()
    End Sub
End Class
