Option Strict Off
Option Explicit On

Imports VB = Microsoft.VisualBasic

Partial Public Class Form1
	Inherits System.Windows.Forms.Form
	
    ''' <summary>
    ''' Advances one slot's frame counter and, only when the current background lists that slot,
    ''' runs twenty pattern steps for it and wraps the counter at 76. Backgrounds 1 to 4 each have
    ''' their own slot list, and any other background value only advances the counter. Kazu0 indexes
    ''' the counter array directly, so it must be within its bounds.
    ''' </summary>
    Public Sub SetTeki1_1_BW_V2_Val0_0_0(ByVal Kazu0 As Integer)
        Dim i As Integer

        ' Counts up for every slot, but only the slots listed for the current background are ever
        ' reset.
        ch_Teki1_1_BW_V2_Val0_0_0_cnt(Kazu0) += 1

        If m_Back_No = 1 Then
            ' And binds tighter than Or, so each pair is a range; together they cover slots 15–27
            ' and 38–56.
            If Kazu0 >= 15 And Kazu0 <= 18 Or Kazu0 >= 19 And Kazu0 <= 24 Or Kazu0 >= 25 And Kazu0 <= 27 Or Kazu0 >= 38 And Kazu0 <= 41 Or Kazu0 >= 42 And Kazu0 <= 47 Or Kazu0 >= 48 And Kazu0 <= 50 Or Kazu0 >= 51 And Kazu0 <= 56 Then
                ' The steps run in order 0 to 19 for the same slot, after the counter has already
                ' been raised for this call.
                For i = 0 To 19
                    SetPtn4Teki1_1_BW_V2_Val0_0_0(Kazu0, i)
                Next i

                ' Reset comes after the steps run, so they see 1 to 76, a 76-frame cycle.
                If Not ch_Teki1_1_BW_V2_Val0_0_0_cnt(Kazu0) < 76 Then
                    ch_Teki1_1_BW_V2_Val0_0_0_cnt(Kazu0) = 0
                End If
            End If
        End If

        If m_Back_No = 2 Then
            ' Merged, the ranges cover slots 5–9, 15–29, 36–52, 55 and 56.
            If Kazu0 >= 5 And Kazu0 <= 9 Or Kazu0 >= 15 And Kazu0 <= 19 Or Kazu0 >= 20 And Kazu0 <= 29 Or Kazu0 >= 36 And Kazu0 <= 38 Or Kazu0 >= 39 And Kazu0 <= 42 Or Kazu0 >= 43 And Kazu0 <= 47 Or Kazu0 >= 48 And Kazu0 <= 52 Or Kazu0 = 55 Or Kazu0 = 56 Then
                For i = 0 To 19
                    SetPtn4Teki1_1_BW_V2_Val0_0_0(Kazu0, i)
                Next i

                ' This is the same wrap as under background 1, so the pattern steps again see
                ' counts 1 to 76.
                If Not ch_Teki1_1_BW_V2_Val0_0_0_cnt(Kazu0) < 76 Then
                    ch_Teki1_1_BW_V2_Val0_0_0_cnt(Kazu0) = 0
                End If
            End If
        End If

        If m_Back_No = 3 Then
            ' Merged, the ranges cover slots 20–32, 39–47 and 56.
            If Kazu0 >= 20 And Kazu0 <= 32 Or Kazu0 >= 39 And Kazu0 <= 42 Or Kazu0 >= 43 And Kazu0 <= 47 Or Kazu0 = 56 Then
                For i = 0 To 19
                    SetPtn4Teki1_1_BW_V2_Val0_0_0(Kazu0, i)
                Next i

                If Not ch_Teki1_1_BW_V2_Val0_0_0_cnt(Kazu0) < 76 Then
                    ch_Teki1_1_BW_V2_Val0_0_0_cnt(Kazu0) = 0
                End If
            End If
        End If

        If m_Back_No = 4 Then
            ' Slot 56 is the only slot listed under all four backgrounds.
            If Kazu0 = 56 Then

                For i = 0 To 19
                    SetPtn4Teki1_1_BW_V2_Val0_0_0(Kazu0, i)
                Next i

                If Not ch_Teki1_1_BW_V2_Val0_0_0_cnt(Kazu0) < 76 Then
                    ch_Teki1_1_BW_V2_Val0_0_0_cnt(Kazu0) = 0
                End If
            End If
        End If

    End Sub

End Class
