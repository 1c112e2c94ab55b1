Option Explicit On

Imports System.Data.SqlClient
Imports System.Windows.Forms

Partial Public Class frmPhoneMonitoringLogCalls

    ''' <summary>
    ''' Instance fields, so each open form keeps its own mode, call and parent form.
    ''' </summary>
    Private mode As FormMode
    Private callCurrent As PhoneMonitoringBO.Calls
    Private frmParent As Form

End Class
