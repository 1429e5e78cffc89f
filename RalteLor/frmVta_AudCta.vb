Imports System.Drawing.Printing
Imports CrystalDecisions.ReportSource
Imports CrystalDecisions.Shared
Imports CrystalDecisions.CrystalReports.Engine
Imports System.Data.OleDb
''' <summary>
''' Records which account report the user picked: each of the four buttons writes a code to mRep,
''' which is declared outside this class, then closes the form, so code that showed the dialog can
''' read mRep afterwards. No button prints anything itself, and the load handler does nothing.
''' </summary>
Public Class frmVta_AudCta

    Private Sub frmVta_AudCta_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

    End Sub

    Private Sub btnCtaAbi_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCtaAbi.Click
        ' mRep holds the choice once the dialog closes: 1 open accounts, 2 collected accounts, 3
        ' all accounts.
        mRep = 1
        ' The code is stored before Close, so mRep already holds the choice when the dialog
        ' returns.
        Me.Close()
    End Sub

    Private Sub btnCtaCob_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCtaCob.Click
        mRep = 2
        Me.Close()
    End Sub
    Private Sub btnTod_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnTod.Click
        mRep = 3
        Me.Close()
    End Sub

    Private Sub btnCanc_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCanc.Click
        ' 0 signals that no report was chosen.
        mRep = 0
        Me.Close()
    End Sub
End Class
