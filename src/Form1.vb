' Declares the form's device state and the native entry points of the USBDII library. These open a
' digital I/O card by type and id, either over USB HID or over a numbered COM port, then read and
' write digital bytes at an address, read an analog channel, and close the handle. Every later
' call takes the Integer handle that the matching open function returns.
Option Explicit On
Imports System.Threading
Imports System
Imports System.ComponentModel
Imports System.Drawing

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

#Region "variables"

    ''' <summary>
    ''' Integer, matching the handle type that hid_OpenDevice and com_OpenDevice return and the
    ''' later calls take.
    ''' </summary>
    Dim hDevice As Integer
    Dim DevType As Integer
    Dim DevId As Integer
    Dim DevCom As Integer
    Dim TBmobile As Integer
    Dim TBIOChannel As Integer
    Dim CheckLoopMax As Integer
    Dim Mode As Boolean
    Dim TypeNum() As Integer
    Dim P0 As Integer
    Dim P1 As Integer
    Dim P2 As Integer
    Dim P3 As Integer
    Dim P4 As Integer
    Dim P5 As Integer
    Dim P6 As Integer
    Dim P7 As Integer
    Dim IO0 As Integer
    Dim IO1 As Integer
    Dim LabKitLED As Integer
    ''' <summary>
    ''' Integer and Byte match the ByRef read buffer and the written byte of the GetDigitalByte and
    ''' SetDigitalByte calls.
    ''' </summary>
    Dim inData As Integer
    Dim outData As Byte
    Dim IsLABKIT As Boolean
    Dim Is8PR As Boolean
    Dim IsSTARTER As Boolean
    Dim lResult As Boolean
    Dim autoRun As Integer
    Dim autoRunMax As Integer
    Dim DIOautoRun As Integer
    Dim DIOautoRunMax As Integer
    Dim outputvalueXX As Integer
#End Region

    Private Declare Function hid_OpenDevice Lib "USBDII" Alias "_hid_OpenDevice@8" (ByVal card_type As Integer, ByVal card_id As Integer) As Integer
    Private Declare Function hid_SetDigitalByte Lib "USBDII" Alias "_hid_SetDigitalByte@12" (ByVal hUSB As Integer, ByVal address As Integer, ByVal data As Byte) As Boolean
    ''' <summary>
    ''' The read value comes back through the ByRef data argument, not the Boolean return.
    ''' </summary>
    Private Declare Function hid_GetDigitalByte Lib "USBDII" Alias "_hid_GetDigitalByte@12" (ByVal hUSB As Integer, ByVal address As Integer, ByRef data As Integer) As Boolean
    Private Declare Function hid_CloseDevice Lib "USBDII" Alias "_hid_CloseDevice@4" (ByVal hUSB As Integer) As Boolean
    Private Declare Function hid_GetAnalogChannel Lib "USBDII" Alias "_hid_GetAnalogChannel@12" (ByVal hUSB As Integer, ByVal address As Integer, ByRef data As Integer) As Boolean
    Private Declare Function hid_SetInit Lib "USBDII" Alias "_hid_SetInit@28" (ByVal hUSB As Integer, ByVal address0 As Byte, ByVal address1 As Byte, ByVal address2 As Byte, ByVal address3 As Byte, ByVal data1 As Boolean, ByVal data2 As Byte) As Boolean
    Private Declare Function hid_write Lib "USBDII" Alias "_hid_write@12" (ByVal hUSB As Integer, ByVal data As Integer, ByVal address As Integer) As Boolean
    Private Declare Function hid_setInitial Lib "USBDII.dll" Alias "_hid_setInitial@8" (ByVal hUSB As Integer, ByVal data As UInteger) As UInteger
    ''' <summary>
    ''' Blocks the calling thread for the given milliseconds, so on the UI thread the form stops
    ''' responding meanwhile.
    ''' </summary>
    Public Declare Sub Sleep Lib "kernel32" (ByVal dwMilliseconds As Integer)
    Private Declare Function com_OpenDevice Lib "USBDII" Alias "_com_OpenDevice@12" (ByVal card_type As Integer, ByVal card_id As Integer, ByVal com_num As Integer) As Integer
    Private Declare Function com_SetDigitalByte Lib "USBDII" Alias "_com_SetDigitalByte@12" (ByVal hCOM As Integer, ByVal address As Integer, ByVal data As Byte) As Boolean
    Private Declare Function com_GetDigitalByte Lib "USBDII" Alias "_com_GetDigitalByte@12" (ByVal hCOM As Integer, ByVal address As Integer, ByRef data As Integer) As Boolean
    Private Declare Function com_CloseDevice Lib "USBDII" Alias "_com_CloseDevice@4" (ByVal hCOM As Integer) As Boolean

End Class
