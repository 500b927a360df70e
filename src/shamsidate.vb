Imports System.Globalization

''' <summary>Today's date in the Persian (solar) calendar, for the dashboard's date label.</summary>
Public Class shamsidate
    Private ReadOnly pc As New PersianCalendar

    Public Function DateShamsi() As String
        Return pc.GetYear(Date.Now).ToString("0000") & "/" & Mon.ToString("00") & "/" & Day.ToString("00")
    End Function

    Public ReadOnly Property Mon As Integer
        Get
            Return pc.GetMonth(Date.Now)
        End Get
    End Property

    Public ReadOnly Property Day As Integer
        Get
            Return pc.GetDayOfMonth(Date.Now)
        End Get
    End Property
End Class
