Imports System.Drawing.Printing
Imports CrystalDecisions.ReportSource
Imports CrystalDecisions.Shared
Imports CrystalDecisions.CrystalReports.Engine
Imports System.Data.OleDb
Public Class frmVta_AudCan

    Private Sub frmVta_AudCan_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

    End Sub

    Private Sub btnCtaAbi_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCtaAbi.Click
        VarGenReps.mIntCanc = 1
        Me.Close()
    End Sub

    Private Sub btnCtaCob_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCtaCob.Click
        VarGenReps.mIntCanc = 2
        Me.Close()
    End Sub
    Private Sub btnTod_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnTod.Click
        VarGenReps.mIntCanc = 3
        Me.Close()
    End Sub

    ''' <summary>
    ''' Writes 0 so that a stale choice from an earlier use of the dialog is not reused.
    ''' </summary>
    Private Sub btnCanc_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCanc.Click
        VarGenReps.mIntCanc = 0
        Me.Close()
    End Sub
End Class
