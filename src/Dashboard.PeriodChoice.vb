' Handles the button that changes the time period. After a Yes/No confirmation, it maps the combo
' box's label to a day count and writes that count to the days column of the dovre table. It uses
' the shared OleDb connection con, which it opens and closes itself. When SoftwareVersion is "3",
' it only shows a notice, and any exception closes the connection, shows an error box and logs
' through Logwrite. ExportSerializeObj is a holder for a path, grid, progress bar and title, with
' no behavior of its own.
Option Strict On
Option Explicit On
Imports System.Xml.Serialization
Imports Telerik.WinControls.RadDock
Imports Telerik.WinControls
Imports Telerik.WinControls.UI
Imports Telerik.WinControls.Data
Imports Telerik.WinControls.UI.Export
Imports System.IO
Imports System.Data.OleDb
Imports System.Management
Imports System.Drawing.Text
Imports System.Runtime.InteropServices

Imports System.Data.SqlClient

Partial Public Class Dashboard
    Inherits Telerik.WinControls.UI.RadForm

#Region "PeriodChoice"


    Private Sub tabdovrezamani_btn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tabdovrezamani_btn.Click

        Try
            If SoftwareVersion <> "3" Then

                Dim dialogAnswer As DialogResult = RadMessageBox.Show(Me, "آیا از تغییر دوره زمانی اطمینان دارید؟", "پیام", _
                                                          System.Windows.Forms.MessageBoxButtons.YesNo, _
                                                          Telerik.WinControls.RadMessageIcon.Question)


                If dialogAnswer = Windows.Forms.DialogResult.Yes Then

                    ' Defaults to 365, so combo text that matches none of the three labels still
                    ' gives the yearly count.
                    Dim dayscount As Integer = 365
                    If tabdovrezamani_com.Text = "دوره یکساله" Then
                        dayscount = 365
                    End If
                    If tabdovrezamani_com.Text = "دوره شش ماهه" Then
                        dayscount = 186
                    End If
                    If tabdovrezamani_com.Text = "دوره سه ماهه" Then
                        dayscount = 93
                    End If

                    ' con is opened only after confirmation, and the Close calls below and in
                    ' Catch keep it from staying open if ExecuteNonQuery throws.
                    con.Open()
                    ' There is no WHERE clause, so every row of dovre gets the same days value,
                    ' which is an Integer built in code rather than user text.
                    Dim CmdEditQuery As String = "UPDATE dovre SET days=" & dayscount.ToString()
                    Using cmd As New OleDbCommand(CmdEditQuery, con)
                        cmd.ExecuteNonQuery()
                    End Using
                    con.Close()

                    RadMessageBox.Show(Me, "دوره زمانی با موفقیت ویرایش گردید", "پیام", _
                        System.Windows.Forms.MessageBoxButtons.OK, _
                        Telerik.WinControls.RadMessageIcon.Info)
                End If

            Else
                RadMessageBox.Show(Me, "شما در حال استفاده از نسخه ی دمو هستید. این ویژگی در نسخه ی کنونی پشتیبانی نمی گردد", "پیام", _
                        System.Windows.Forms.MessageBoxButtons.OK, _
                        Telerik.WinControls.RadMessageIcon.Info)
            End If


        Catch
            ' Closing an OleDbConnection that is already closed does nothing, so this call is
            ' harmless when the failure happened before Open.
            con.Close()
            RadMessageBox.Show(Me, "خطایی رخ داده لطفا پس از اطمینان از صحیح بودن اطلاعات مجددا تلاش نمایید", "پیام", _
                                                     System.Windows.Forms.MessageBoxButtons.OK, _
                                                     Telerik.WinControls.RadMessageIcon.Error)
            Logwrite("err: Please See tabdovrezamani_btn_Click Sub")
        End Try


    End Sub

#End Region


End Class


Public Class ExportSerializeObj
    Public path As String
    Public grid As Telerik.WinControls.UI.RadGridView
    Public progress As Telerik.WinControls.UI.RadProgressBar

    'Progress Opt
    Public title As String
End Class
