' Part of a form class that releases the designer component container when the form is disposed,
' and declares the form's mode, a status flag, several data tables, a file path and two
' string-to-string maps.
Imports Microsoft.VisualBasic
Imports System
Imports System.Collections.Generic
Imports System.Data
Imports System.Data.OleDb
Imports C1.Win.C1FlexGrid
Imports Peaks.Calendar7
Imports Peaks.Common64
Imports C1.C1Excel
Imports C1.Win.C1Command


<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class DialogEkartePrescriptionFile
    Inherits System.Windows.Forms.Form

    'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            ' Components are released only on an explicit Dispose call, when disposing is True,
            ' and never during finalization.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            ' This runs in Finally so the base form is cleaned up even if releasing the components
            ' throws.
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Windows フォーム デザイナで必要です。
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Because it is ReadOnly, it can be set only in a constructor or field initializer of this
    ''' class.
    ''' </summary>
    Friend ReadOnly int_mode As Integer

    Friend dt_work As DataTable
    Friend bln_status As Boolean
    Friend dt_import As DataTable
    Friend dt_result As DataTable
    Private str_file_path As String
    Private dic_column_map As Dictionary(Of String, String)
    Private dic_value_map As Dictionary(Of String, String)

End Class
