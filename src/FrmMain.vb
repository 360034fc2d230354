' Main form state, kept as parallel fixed-size arrays that hold the fields of up to 251 records.
' Dispose releases the form's component container before the base form cleans up.
Imports Dorlaria.Common.Util
Imports Dorlaria.Common.Database
Imports Dorlaria.Common.Device
Imports System.Runtime.Serialization.Formatters.Binary
Imports Microsoft.VisualBasic.ApplicationServices
Imports Microsoft.Win32
Imports System.Security.Cryptography
Imports GaldeVan.GOOSE
Imports GaldeVan.IEC104_1

Partial Public Class FrmMain
    Inherits System.Windows.Forms.Form

    Private components As System.ComponentModel.IContainer

    '***********************************************************************************************************************
    Dim RCRD_Year(250) As Int32    'RECORD
    ''' <summary>
    ''' VB array bounds are inclusive, so each RCRD_ array declared with 250 has indices 0 through
    ''' 250. The same index ties one record's date, time, code and value together.
    ''' </summary>
    Dim RCRD_Month(250) As Int32
    Dim RCRD_Day(250) As Int32
    Dim RCRD_Hour(250) As Int32
    Dim RCRD_Minute(250) As Int32
    Dim RCRD_mSecond(250) As Int32
    Dim RCRD_code(250) As UInt32
    Dim RCRD_value(250) As UInt32

    ''' <summary>
    ''' These per-record fields use the same index as the time fields, so every array must be kept
    ''' the same length.
    ''' </summary>
    Dim RCRD_RcdCode(250) As UInt32
    Dim RCRD_Group(250) As UInt32
    Dim RCRD_Freq(250) As UInt32
    Dim RCRD_Curr(250) As UInt32
    Dim RCRD_Sensitivity(250) As UInt32
    Dim RCRD_TimeDelay(250) As UInt32
    Dim RCRD_TripCurr(250) As UInt32
    Dim RCRD_Type(250) As UInt32
    Dim RCRD_Set_Grp(250) As UInt32
    Dim RCRD_Source(250) As UInt32
    Dim RCRD_Threshold(250) As UInt32
    Dim RCRD_IL1_Value(250) As UInt32
    Dim RCRD_IL2_Value(250) As UInt32
    Dim RCRD_IL3_Value(250) As UInt32
    Dim RCRD_I0_Value(250) As UInt32
    Dim Force_read_rcrd As Int32 = 1

    Dim read_year As Object = 0
    '***********************************************************************************************************************

    Public Sub New()
        InitializeComponent()
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Try/Finally makes sure MyBase.Dispose still runs if disposing the components throws.
        Try
            ' The components are released only when disposing is True and the container exists,
            ' not on the finalizer path.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub
End Class
