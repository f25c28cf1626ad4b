Imports com.galdalor.pelnevan.synergy.common

''' <summary>
''' Runs a single shared passphrase dialog whose Instance is built on first use and cleared when the
''' form closes. Each load or edit compares the box with the fixed passphrase, sets the shared
''' EasterEggUnlocked flag, tells the main window, and then swaps the padlock images and
''' unlocked-feature labels to match.
''' </summary>
Public Class frmEasterEgg

    ''' <summary>
    ''' FormClosed clears this, so the next Instance call builds a new form.
    ''' </summary>
    Private Shared frmInstance As frmEasterEgg = Nothing
    Private Shared objLockInstance As New Object
    Public Shared ReadOnly Property Instance() As frmEasterEgg
        Get
            ' The lock stops two threads from each creating a form on first access.
            SyncLock objLockInstance
                If frmInstance Is Nothing Then
                    frmInstance = New frmEasterEgg
                End If
            End SyncLock

            Return frmInstance
        End Get
    End Property

    Private Sub New()
        MyBase.New()
        InitializeComponent()
    End Sub

    Private Sub frmEasterEgg_FormClosed(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        frmInstance = Nothing
    End Sub

    ''' <summary>
    ''' A new instance reads the shared flag and refills the box, so an earlier unlock survives
    ''' closing and reopening the dialog.
    ''' </summary>
    Private Sub frmEasterEgg_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load

        If EasterEggUnlocked Then
            tbSecret.Text = "chittychittybangbang"
        Else
            tbSecret.Text = ""
        End If
        ' Setting an already empty box to empty raises no TextChanged, so the check and refresh
        ' run here explicitly.
        CheckPassPhrase()

        UpdateScreen()

    End Sub

    Private Sub CheckPassPhrase()

        If tbSecret.Text = "chittychittybangbang" Then
            EasterEggUnlocked = True
        Else
            EasterEggUnlocked = False
        End If

        ' The main window is told on every check, even when the flag has not changed.
        frmMainSynergy.Instance.EasterEggLockUpdated()

    End Sub

    Private Sub UpdateScreen()

        ' Both padlock images sit at the same location, so exactly one is shown at a time.
        If EasterEggUnlocked Then
            pbLocked.Visible = False
            pbUnlocked.Visible = True

            lblUnlockedHeader.Visible = True
            lblDesigner.Visible = True

        Else
            pbLocked.Visible = True
            pbUnlocked.Visible = False

            lblUnlockedHeader.Visible = False
            lblDesigner.Visible = False

        End If

    End Sub

    Private Sub tbSecret_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tbSecret.TextChanged

        CheckPassPhrase()
        UpdateScreen()

    End Sub

    Private Sub clClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles clClose.Click
        Me.Close()
    End Sub

End Class
