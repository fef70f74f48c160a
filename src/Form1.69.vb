' Menu click handlers on Form1 make groups of checkable menu items act like radio groups and copy
' the chosen option into form state. The state they set is the Timer1 interval, the m_Jiki_No
' selection, the m_Jiki_Suu count, and a stage-end reset. Each handler stores its value only when
' its own item is checked at the moment it runs. It then unchecks every other item in its group
' whether or not it stored anything. If the clicked item ends up unchecked, the whole group shows
' no check while the last stored value stays in effect. Dispose releases the designer component
' container before the base form.
Option Explicit On

Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    'Windows フォーム デザイナーで必要です。

    '-----------------------------------------------------------------
    ' タイマーリセット
    '-----------------------------------------------------------------
    Private Sub Timer25ToolStripMenuItem_Click(sender As Object, e As EventArgs) _
        Handles Timer25ToolStripMenuItem.Click

        '確認時は時刻再設定
        If Timer25ToolStripMenuItem.Checked = True Then
            ' Interval is in milliseconds, so 25 gives a tick roughly every 25 ms, about 40 ticks
            ' per second. How fast the timer-driven work runs depends directly on this number.
            Timer1.Interval = 25
        End If
        ' The siblings are cleared unconditionally so that at most one interval item in the 5–40
        ' group appears checked. The clicked item's own state is left as it is. Adding a new
        ' interval item means adding it to this list in every handler of the group.
        Timer5ToolStripMenuItem.Checked = False
        Timer10ToolStripMenuItem.Checked = False
        Timer15ToolStripMenuItem.Checked = False
        Timer20ToolStripMenuItem.Checked = False
        Timer30ToolStripMenuItem.Checked = False
        Timer35ToolStripMenuItem.Checked = False
        Timer40ToolStripMenuItem.Checked = False

    End Sub
    '-----------------------------------------------------------------
    ' タイマーリセット
    '-----------------------------------------------------------------
    Private Sub Timer30ToolStripMenuItem_Click(sender As Object, e As EventArgs) _
        Handles Timer30ToolStripMenuItem.Click

        '確認時は時刻再設定
        If Timer30ToolStripMenuItem.Checked = True Then
            ' A 30 ms interval gives about 33 ticks per second. The value is only written when the
            ' item is checked, so unchecking it keeps the previous interval running.
            Timer1.Interval = 30
        End If
        ' This handler omits only Timer30 from the clearing list. Every handler follows that
        ' pattern, so each list must name every other member of the group.
        Timer5ToolStripMenuItem.Checked = False
        Timer10ToolStripMenuItem.Checked = False
        Timer15ToolStripMenuItem.Checked = False
        Timer20ToolStripMenuItem.Checked = False
        Timer25ToolStripMenuItem.Checked = False
        Timer35ToolStripMenuItem.Checked = False
        Timer40ToolStripMenuItem.Checked = False
    End Sub
    '-----------------------------------------------------------------
    ' タイマーリセット
    '-----------------------------------------------------------------
    Private Sub Timer35ToolStripMenuItem_Click(sender As Object, e As EventArgs) _
        Handles Timer35ToolStripMenuItem.Click

        '確認時は時刻再設定
        If Timer35ToolStripMenuItem.Checked = True Then
            ' A 35 ms interval gives about 28 ticks per second.
            Timer1.Interval = 35
        End If
        ' The clearing order does not matter here because each assignment only sets Checked to
        ' False on a different item.
        Timer5ToolStripMenuItem.Checked = False
        Timer10ToolStripMenuItem.Checked = False
        Timer15ToolStripMenuItem.Checked = False
        Timer20ToolStripMenuItem.Checked = False
        Timer25ToolStripMenuItem.Checked = False
        Timer30ToolStripMenuItem.Checked = False
        Timer40ToolStripMenuItem.Checked = False
    End Sub
    '-----------------------------------------------------------------
    ' タイマーリセット
    '-----------------------------------------------------------------
    Private Sub Timer40ToolStripMenuItem_Click(sender As Object, e As EventArgs) _
        Handles Timer40ToolStripMenuItem.Click

        '確認時は時刻再設定
        If Timer40ToolStripMenuItem.Checked = True Then
            ' At 40 ms, the largest interval in this group, there are 25 ticks per second.
            Timer1.Interval = 40
        End If
        ' Once the handler finishes, only Timer40 can remain checked among the interval items.
        Timer5ToolStripMenuItem.Checked = False
        Timer10ToolStripMenuItem.Checked = False
        Timer15ToolStripMenuItem.Checked = False
        Timer20ToolStripMenuItem.Checked = False
        Timer25ToolStripMenuItem.Checked = False
        Timer30ToolStripMenuItem.Checked = False
        Timer35ToolStripMenuItem.Checked = False

    End Sub

    '-----------------------------------------------------------------
    '---自機種別指定
    '-----------------------------------------------------------------
    Private Sub JikiType1ToolStripMenuItem_Click(sender As Object, e As EventArgs) _
        Handles JikiType1ToolStripMenuItem.Click
        ' m_Jiki_No takes values 1 to 3 in these handlers, one per menu item. Code that reads it
        ' elsewhere can expect that range as long as only these handlers write it.
        If JikiType1ToolStripMenuItem.Checked = True Then
            m_Jiki_No = 1
        End If
        ' This unchecks the other two type items so that the menu shows a single selection.
        JikiType2ToolStripMenuItem.Checked = False
        JikiType3ToolStripMenuItem.Checked = False
    End Sub
    Private Sub JikiType2ToolStripMenuItem_Click(sender As Object, e As EventArgs) _
        Handles JikiType2ToolStripMenuItem.Click
        ' Selecting type 2 stores 2. Unchecking the item leaves m_Jiki_No at its previous value.
        If JikiType2ToolStripMenuItem.Checked = True Then
            m_Jiki_No = 2
        End If
        ' Types 1 and 3 are cleared so that this item is the only one left checked.
        JikiType1ToolStripMenuItem.Checked = False
        JikiType3ToolStripMenuItem.Checked = False
    End Sub
    Private Sub JikiType3ToolStripMenuItem_Click(sender As Object, e As EventArgs) _
        Handles JikiType3ToolStripMenuItem.Click
        ' Selecting type 3 stores 3, the highest value these handlers assign to m_Jiki_No.
        If JikiType3ToolStripMenuItem.Checked = True Then
            m_Jiki_No = 3
        End If
        ' The sibling clear mirrors the other two type handlers.
        JikiType1ToolStripMenuItem.Checked = False
        JikiType2ToolStripMenuItem.Checked = False
    End Sub

    '-----------------------------------------------------------------
    '---自機数指定
    '-----------------------------------------------------------------
    Private Sub JikiSuu0ToolStripMenuItem_Click(sender As Object, e As EventArgs) _
        Handles JikiSuu0ToolStripMenuItem.Click
        ' m_Jiki_Suu can be set to zero here, so code that reads it should expect 0 as a valid
        ' count. The full set of values written by this group is 0, 1, 2, 3, 4, 5, 10, 50, 100,
        ' 1000 and 10000.
        If JikiSuu0ToolStripMenuItem.Checked = True Then
            m_Jiki_Suu = 0
        End If
        ' Ten sibling items are cleared here. Each count handler names the other ten of the eleven
        ' count items.
        JikiSuu1ToolStripMenuItem.Checked = False
        JikiSuu2ToolStripMenuItem.Checked = False
        JikiSuu3ToolStripMenuItem.Checked = False
        JikiSuu4ToolStripMenuItem.Checked = False
        JikiSuu5ToolStripMenuItem.Checked = False
        JikiSuu10ToolStripMenuItem.Checked = False
        JikiSuu50ToolStripMenuItem.Checked = False
        JikiSuu100ToolStripMenuItem.Checked = False
        JikiSuu1000ToolStripMenuItem.Checked = False
        JikiSuu10000ToolStripMenuItem.Checked = False
    End Sub
    Private Sub JikiSuu1ToolStripMenuItem_Click(sender As Object, e As EventArgs) _
        Handles JikiSuu1ToolStripMenuItem.Click
        ' This stores a count of 1 only when the item is checked.
        If JikiSuu1ToolStripMenuItem.Checked = True Then
            m_Jiki_Suu = 1
        End If
        ' This clears every count item except JikiSuu1.
        JikiSuu0ToolStripMenuItem.Checked = False
        JikiSuu2ToolStripMenuItem.Checked = False
        JikiSuu3ToolStripMenuItem.Checked = False
        JikiSuu4ToolStripMenuItem.Checked = False
        JikiSuu5ToolStripMenuItem.Checked = False
        JikiSuu10ToolStripMenuItem.Checked = False
        JikiSuu50ToolStripMenuItem.Checked = False
        JikiSuu100ToolStripMenuItem.Checked = False
        JikiSuu1000ToolStripMenuItem.Checked = False
        JikiSuu10000ToolStripMenuItem.Checked = False
    End Sub

    Private Sub JikiSuu2ToolStripMenuItem_Click(sender As Object, e As EventArgs) _
        Handles JikiSuu2ToolStripMenuItem.Click
        If JikiSuu2ToolStripMenuItem.Checked = True Then
            ' This stores a count of 2.
            m_Jiki_Suu = 2
        End If
        ' The list skips only JikiSuu2, keeping exactly one check among the count items.
        JikiSuu0ToolStripMenuItem.Checked = False
        JikiSuu1ToolStripMenuItem.Checked = False
        JikiSuu3ToolStripMenuItem.Checked = False
        JikiSuu4ToolStripMenuItem.Checked = False
        JikiSuu5ToolStripMenuItem.Checked = False
        JikiSuu10ToolStripMenuItem.Checked = False
        JikiSuu50ToolStripMenuItem.Checked = False
        JikiSuu100ToolStripMenuItem.Checked = False
        JikiSuu1000ToolStripMenuItem.Checked = False
        JikiSuu10000ToolStripMenuItem.Checked = False
    End Sub
    Private Sub JikiSuu3ToolStripMenuItem_Click(sender As Object, e As EventArgs) _
        Handles JikiSuu3ToolStripMenuItem.Click
        If JikiSuu3ToolStripMenuItem.Checked = True Then
            ' This stores a count of 3.
            m_Jiki_Suu = 3
        End If
        JikiSuu0ToolStripMenuItem.Checked = False
        JikiSuu1ToolStripMenuItem.Checked = False
        JikiSuu2ToolStripMenuItem.Checked = False
        JikiSuu4ToolStripMenuItem.Checked = False
        JikiSuu5ToolStripMenuItem.Checked = False
        JikiSuu10ToolStripMenuItem.Checked = False
        JikiSuu50ToolStripMenuItem.Checked = False
        JikiSuu100ToolStripMenuItem.Checked = False
        JikiSuu1000ToolStripMenuItem.Checked = False
        JikiSuu10000ToolStripMenuItem.Checked = False
    End Sub
    Private Sub JikiSuu4ToolStripMenuItem_Click(sender As Object, e As EventArgs) _
        Handles JikiSuu4ToolStripMenuItem.Click
        If JikiSuu4ToolStripMenuItem.Checked = True Then
            ' This stores a count of 4.
            m_Jiki_Suu = 4
        End If
        JikiSuu0ToolStripMenuItem.Checked = False
        JikiSuu1ToolStripMenuItem.Checked = False
        JikiSuu2ToolStripMenuItem.Checked = False
        JikiSuu3ToolStripMenuItem.Checked = False
        JikiSuu5ToolStripMenuItem.Checked = False
        JikiSuu10ToolStripMenuItem.Checked = False
        JikiSuu50ToolStripMenuItem.Checked = False
        JikiSuu100ToolStripMenuItem.Checked = False
        JikiSuu1000ToolStripMenuItem.Checked = False
        JikiSuu10000ToolStripMenuItem.Checked = False
    End Sub
    Private Sub JikiSuu5ToolStripMenuItem_Click(sender As Object, e As EventArgs) _
        Handles JikiSuu5ToolStripMenuItem.Click
        If JikiSuu5ToolStripMenuItem.Checked = True Then
            ' This stores a count of 5, the last of the consecutive small counts.
            m_Jiki_Suu = 5
        End If
        JikiSuu0ToolStripMenuItem.Checked = False
        JikiSuu1ToolStripMenuItem.Checked = False
        JikiSuu2ToolStripMenuItem.Checked = False
        JikiSuu3ToolStripMenuItem.Checked = False
        JikiSuu4ToolStripMenuItem.Checked = False
        JikiSuu10ToolStripMenuItem.Checked = False
        JikiSuu50ToolStripMenuItem.Checked = False
        JikiSuu100ToolStripMenuItem.Checked = False
        JikiSuu1000ToolStripMenuItem.Checked = False
        JikiSuu10000ToolStripMenuItem.Checked = False
    End Sub
    Private Sub JikiSuu10ToolStripMenuItem_Click(sender As Object, e As EventArgs) _
        Handles JikiSuu10ToolStripMenuItem.Click
        If JikiSuu10ToolStripMenuItem.Checked = True Then
            ' From here the counts jump: 10, then 50, 100, 1000 and 10000.
            m_Jiki_Suu = 10
        End If
        JikiSuu0ToolStripMenuItem.Checked = False
        JikiSuu1ToolStripMenuItem.Checked = False
        JikiSuu2ToolStripMenuItem.Checked = False
        JikiSuu3ToolStripMenuItem.Checked = False
        JikiSuu4ToolStripMenuItem.Checked = False
        JikiSuu5ToolStripMenuItem.Checked = False
        JikiSuu50ToolStripMenuItem.Checked = False
        JikiSuu100ToolStripMenuItem.Checked = False
        JikiSuu1000ToolStripMenuItem.Checked = False
        JikiSuu10000ToolStripMenuItem.Checked = False
    End Sub
    Private Sub JIkiSuu50ToolStripMenuItem_Click(sender As Object, e As EventArgs) _
        Handles JikiSuu50ToolStripMenuItem.Click
        If JikiSuu50ToolStripMenuItem.Checked = True Then
            ' The handler name is spelled JIkiSuu50, but the Handles clause binds it to
            ' JikiSuu50ToolStripMenuItem, and that clause is what connects the event.
            m_Jiki_Suu = 50
        End If
        JikiSuu0ToolStripMenuItem.Checked = False
        JikiSuu1ToolStripMenuItem.Checked = False
        JikiSuu2ToolStripMenuItem.Checked = False
        JikiSuu3ToolStripMenuItem.Checked = False
        JikiSuu4ToolStripMenuItem.Checked = False
        JikiSuu5ToolStripMenuItem.Checked = False
        JikiSuu10ToolStripMenuItem.Checked = False
        JikiSuu100ToolStripMenuItem.Checked = False
        JikiSuu1000ToolStripMenuItem.Checked = False
        JikiSuu10000ToolStripMenuItem.Checked = False
    End Sub
    Private Sub JikiSuu100ToolStripMenuItem_Click(sender As Object, e As EventArgs) _
        Handles JikiSuu100ToolStripMenuItem.Click
        If JikiSuu100ToolStripMenuItem.Checked = True Then
            ' This stores a count of 100.
            m_Jiki_Suu = 100
        End If
        JikiSuu0ToolStripMenuItem.Checked = False
        JikiSuu1ToolStripMenuItem.Checked = False
        JikiSuu2ToolStripMenuItem.Checked = False
        JikiSuu3ToolStripMenuItem.Checked = False
        JikiSuu4ToolStripMenuItem.Checked = False
        JikiSuu5ToolStripMenuItem.Checked = False
        JikiSuu10ToolStripMenuItem.Checked = False
        JikiSuu50ToolStripMenuItem.Checked = False
        JikiSuu1000ToolStripMenuItem.Checked = False
        JikiSuu10000ToolStripMenuItem.Checked = False
    End Sub
    Private Sub JikiSuu1000ToolStripMenuItem_Click(sender As Object, e As EventArgs) _
        Handles JikiSuu1000ToolStripMenuItem.Click
        If JikiSuu1000ToolStripMenuItem.Checked = True Then
            ' This stores a count of 1000.
            m_Jiki_Suu = 1000
        End If
        JikiSuu0ToolStripMenuItem.Checked = False
        JikiSuu1ToolStripMenuItem.Checked = False
        JikiSuu2ToolStripMenuItem.Checked = False
        JikiSuu3ToolStripMenuItem.Checked = False
        JikiSuu4ToolStripMenuItem.Checked = False
        JikiSuu5ToolStripMenuItem.Checked = False
        JikiSuu10ToolStripMenuItem.Checked = False
        JikiSuu50ToolStripMenuItem.Checked = False
        JikiSuu100ToolStripMenuItem.Checked = False
        JikiSuu10000ToolStripMenuItem.Checked = False
    End Sub
    Private Sub JikiSuu10000ToolStripMenuItem_Click(sender As Object, e As EventArgs) _
        Handles JikiSuu10000ToolStripMenuItem.Click
        If JikiSuu10000ToolStripMenuItem.Checked = True Then
            ' 10000 is the largest count this group assigns. Any arithmetic or display that uses
            ' m_Jiki_Suu has to handle a value this size.
            m_Jiki_Suu = 10000
        End If
        JikiSuu0ToolStripMenuItem.Checked = False
        JikiSuu1ToolStripMenuItem.Checked = False
        JikiSuu2ToolStripMenuItem.Checked = False
        JikiSuu3ToolStripMenuItem.Checked = False
        JikiSuu4ToolStripMenuItem.Checked = False
        JikiSuu5ToolStripMenuItem.Checked = False
        JikiSuu10ToolStripMenuItem.Checked = False
        JikiSuu50ToolStripMenuItem.Checked = False
        JikiSuu100ToolStripMenuItem.Checked = False
        JikiSuu1000ToolStripMenuItem.Checked = False
    End Sub

    '-----------------------------------------------------------------
    '---途中終了モード設定
    '-----------------------------------------------------------------
    Private Sub StageEndToolStripMenuItem_Click(sender As Object, e As EventArgs) _
        Handles StageEndToolStripMenuItem.Click
        ' The reset runs only when the stage-end item is checked. Unchecking it does nothing
        ' except clear the other stage items below.
        If StageEndToolStripMenuItem.Checked = True Then
            ' InitData1_1 runs first, and m_Back_No and m_GameTime are assigned after it. Those
            ' two values therefore hold even if the reset routine writes them too.
            InitData1_1()
            ' m_Back_No is set to 5 and m_GameTime is set back to 0 as part of entering this mode.
            m_Back_No = 5
            m_GameTime = 0
        End If
        ' The five stage items are cleared so that stage-end stays the only checked entry in that
        ' group.
        Stage1ToolStripMenuItem.Checked = False
        Stage2ToolStripMenuItem.Checked = False
        Stage3ToolStripMenuItem.Checked = False
        StageFinalToolStripMenuItem.Checked = False
        StageAllToolStripMenuItem.Checked = False
    End Sub

    'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Try/Finally ensures that MyBase.Dispose still runs if disposing the component
        ' container throws.
        Try
            ' components is Nothing when the form holds no designer components. The check also
            ' skips that work when Dispose is called with disposing False.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            ' The base form releases its own handle and child controls here, after the component
            ' container has been disposed.
            MyBase.Dispose(disposing)
        End Try
    End Sub

End Class
