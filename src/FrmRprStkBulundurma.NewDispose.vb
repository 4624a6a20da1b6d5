' Sets up shared helper objects as field initializers, builds the designer controls in the
' constructor, and frees the designer component container when the form is disposed.
Imports System.Data.SqlClient
Imports ObredexCommon.Islemler
Imports ObredexCommon.Obredex.Convert
Imports ObredexCommon.Obredex.Editors
Imports ObredexCommon.Obredex.Kisit
Imports DevExpress.XtraGrid.Columns

Partial Public Class FrmRprStkBulundurma
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Copies only the connection string from Command's connection, so this form gets its own
    ''' connection object.
    ''' </summary>
    Dim Baglan As SqlConnection = New SqlConnection(Command.Connection.ConnectionString)
    Dim Msg As Messages = New Messages(ApplicationName)
    Dim con As ObredexCommon.Obredex.Convert = New ObredexCommon.Obredex.Convert
    ''' <summary>
    ''' Reads KulInfo.KULKISITKOD and Command when the form instance is created, so both must
    ''' already be set by then.
    ''' </summary>
    Dim Kisit As ObredexCommon.Obredex.Kisit.Controls = New ObredexCommon.Obredex.Kisit.Controls(KulInfo.KULKISITKOD, Command)

    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub
End Class
