Option Strict Off
Option Explicit On
Partial Public Class MainDisp
	Inherits System.Windows.Forms.Form

	''' <summary>
	''' Rebuilds the visible set of setting items from current setdata and monitor values on every
	''' call, so calling it again with unchanged inputs gives the same screen. Each item is a
	''' Cmd_Set button, its Lbl_ value label, its VisibleSet flag and, where one exists, its Lbl_T
	''' label. Change all of them together.
	''' </summary>
	Public Sub ItemDisplay3()
		
		' Item 24 takes the place of item 13 only when setdata(21) is above 33. For example, 34
		' shows item 24, while 33 falls through to the checks for item 13.
		If (ACx_INT.setdata(21) > 33) Then
			
			
			Cmd_Set013.Visible = False
			Cmd_Set024.Visible = True
			Lbl_013.Visible = False
			Lbl_024.Visible = True
			'UPGRADE_WARNING: Lbl_T013 プロパティには Visible or Visible の既定プロパティ設定が必要です。 詳細については、'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"' をクリックしてください。
			Lbl_T013.Visible = False

			ACx_INT.VisibleSet(13) = False
			ACx_INT.VisibleSet(24) = True
			
		Else
			
			' Item 13 needs setdata(319), 321 and 322 all nonzero. VB And on these Boolean results
			' evaluates every operand, so all three reads always happen.
			If (((ACx_INT.setdata(319) <> 0)) And ((ACx_INT.setdata(321) <> 0)) And ((ACx_INT.setdata(322) <> 0))) Then
				
				
				Cmd_Set013.Visible = True
				Lbl_013.Visible = True
				'UPGRADE_WARNING: Lbl_T013 プロパティには Visible or Visible の既定プロパティ設定が必要です。 詳細については、'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"' をクリックしてください。
				Lbl_T013.Visible = True

				ACx_INT.VisibleSet(13) = True
				
			Else
				Cmd_Set013.Visible = False
				Lbl_013.Visible = False
				'UPGRADE_WARNING: Lbl_T013 プロパティには Visible or Visible の既定プロパティ設定が必要です。 詳細については、'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"' をクリックしてください。
				Lbl_T013.Visible = False

				ACx_INT.VisibleSet(13) = False
				
			End If
			
			' Whatever the inner test decided, item 24 stays hidden whenever setdata(21) is 33 or
			' less.
			Cmd_Set024.Visible = False
			Lbl_024.Visible = False

			ACx_INT.VisibleSet(24) = False
			
		End If
		
		' Item 27 is shown only when MonOPUSE bit &H4000 is clear, MonSETTYPE bit &H10 is clear and
		' setdata(319) is nonzero. The first of these tests that fails hides it.
		If ((ACx_INT.MonOPUSE And &H4000) = &H4000) Then
			
			Cmd_Set027.Visible = False
			Lbl_027.Visible = False
			'UPGRADE_WARNING: Lbl_T027 プロパティには Visible or Visible の既定プロパティ設定が必要です。 詳細については、'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"' をクリックしてください。
			Lbl_T027.Visible = False

			ACx_INT.VisibleSet(27) = False
			
		Else
			
			If ((ACx_INT.MonSETTYPE And &H10) = &H10) Then
				
				Cmd_Set027.Visible = False
				Lbl_027.Visible = False
				'UPGRADE_WARNING: Lbl_T027 プロパティには Visible or Visible の既定プロパティ設定が必要です。 詳細については、'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"' をクリックしてください。
				Lbl_T027.Visible = False

				ACx_INT.VisibleSet(27) = False
				
			Else
				
				' Item 27 also follows the setdata(319) rule used for items 12 and 16 to 20 below.
				If ((ACx_INT.setdata(319) = 0)) Then
					
					Cmd_Set027.Visible = False
					Lbl_027.Visible = False
					'UPGRADE_WARNING: Lbl_T027 プロパティには Visible or Visible の既定プロパティ設定が必要です。 詳細については、'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"' をクリックしてください。
					Lbl_T027.Visible = False

					ACx_INT.VisibleSet(27) = False
					
				Else
					
					Cmd_Set027.Visible = True
					Lbl_027.Visible = True
					'UPGRADE_WARNING: Lbl_T027 プロパティには Visible or Visible の既定プロパティ設定が必要です。 詳細については、'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"' をクリックしてください。
					Lbl_T027.Visible = True

					ACx_INT.VisibleSet(27) = True
					
				End If
				
			End If
			
		End If
		
		' A zero setdata(319) hides the whole group of 12 and 16 to 20 and puts item 31 on screen
		' instead.
		If ((ACx_INT.setdata(319) = 0)) Then
			
			Cmd_Set012.Visible = False
			Cmd_Set016.Visible = False
			Cmd_Set017.Visible = False
			Cmd_Set018.Visible = False
			Cmd_Set019.Visible = False
			Cmd_Set020.Visible = False
			Cmd_Set031.Visible = True

			ACx_INT.VisibleSet(12) = False
			ACx_INT.VisibleSet(16) = False
			ACx_INT.VisibleSet(17) = False
			ACx_INT.VisibleSet(18) = False
			ACx_INT.VisibleSet(19) = False
			ACx_INT.VisibleSet(20) = False
			ACx_INT.VisibleSet(31) = True
			
			Lbl_012.Visible = False
			Lbl_016.Visible = False
			Lbl_017.Visible = False
			Lbl_018.Visible = False
			Lbl_019.Visible = False
			Lbl_020.Visible = False
			Lbl_031.Visible = True
			
			'UPGRADE_WARNING: Lbl_T016 プロパティには Visible or Visible の既定プロパティ設定が必要です。 詳細については、'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"' をクリックしてください。
			Lbl_T016.Visible = False
			'UPGRADE_WARNING: Lbl_T017 プロパティには Visible or Visible の既定プロパティ設定が必要です。 詳細については、'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"' をクリックしてください。
			Lbl_T017.Visible = False
			'UPGRADE_WARNING: Lbl_T018 プロパティには Visible or Visible の既定プロパティ設定が必要です。 詳細については、'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"' をクリックしてください。
			Lbl_T018.Visible = False
			'UPGRADE_WARNING: Lbl_T020 プロパティには Visible or Visible の既定プロパティ設定が必要です。 詳細については、'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"' をクリックしてください。
			Lbl_T020.Visible = False
			'UPGRADE_WARNING: Lbl_T031 プロパティには Visible or Visible の既定プロパティ設定が必要です。 詳細については、'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"' をクリックしてください。
			Lbl_T031.Visible = True
			
		Else
			
			' The four tests on setdata(321) and setdata(322) cover every zero and nonzero
			' pairing, so exactly one of them runs.
			If ((ACx_INT.setdata(321) <> 0) And (ACx_INT.setdata(322) <> 0)) Then
				
				' When MonSTATUS2 bit &H1000 is set, item 12 follows bit &H2000. When it is clear,
				' item 12 is shown regardless of &H2000.
				If ((ACx_INT.MonSTATUS2 And &H1000) = &H1000) Then
					
					If ((ACx_INT.MonSTATUS2 And &H2000) = &H2000) Then
						
						Cmd_Set012.Visible = True
						Lbl_012.Visible = True

						ACx_INT.VisibleSet(12) = True
					Else
						
						Cmd_Set012.Visible = False
						Lbl_012.Visible = False

						ACx_INT.VisibleSet(12) = False
						
					End If
					
				Else
					
					Cmd_Set012.Visible = True
					Lbl_012.Visible = True

					ACx_INT.VisibleSet(12) = True
					
				End If
				
				
				' The caption must be assigned before it is copied, because LoadResString1(12) is
				' read back from Cmd_Set012.Text.
				Cmd_Set012.Text = My.Resources.msg193
                ACx_INT.LoadResString1(12) = Cmd_Set012.Text

                ' With both setdata(321) and setdata(322) nonzero, items 16, 17, 18 and 20 are
                ' shown and item 19 is hidden.
                Cmd_Set016.Visible = True
                Cmd_Set017.Visible = True
                Cmd_Set018.Visible = True
                Cmd_Set019.Visible = False
                Cmd_Set020.Visible = True
                Cmd_Set031.Visible = False

                ACx_INT.VisibleSet(16) = True
                ACx_INT.VisibleSet(17) = True
                ACx_INT.VisibleSet(18) = True
                ACx_INT.VisibleSet(19) = False
                ACx_INT.VisibleSet(20) = True
                ACx_INT.VisibleSet(31) = False

                Lbl_016.Visible = True
                Lbl_017.Visible = True
                Lbl_018.Visible = True
                Lbl_019.Visible = False
                Lbl_020.Visible = True
                Lbl_031.Visible = False


                'UPGRADE_WARNING: Lbl_T016 プロパティには Visible or Visible の既定プロパティ設定が必要です。 詳細については、'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"' をクリックしてください。
                Lbl_T016.Visible = True
                'UPGRADE_WARNING: Lbl_T017 プロパティには Visible or Visible の既定プロパティ設定が必要です。 詳細については、'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"' をクリックしてください。
                Lbl_T017.Visible = True
                'UPGRADE_WARNING: Lbl_T018 プロパティには Visible or Visible の既定プロパティ設定が必要です。 詳細については、'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"' をクリックしてください。
                Lbl_T018.Visible = True
                'UPGRADE_WARNING: Lbl_T020 プロパティには Visible or Visible の既定プロパティ設定が必要です。 詳細については、'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"' をクリックしてください。
                Lbl_T020.Visible = True
                'UPGRADE_WARNING: Lbl_T031 プロパティには Visible or Visible の既定プロパティ設定が必要です。 詳細については、'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"' をクリックしてください。
                Lbl_T031.Visible = False


            Else
				
				' With setdata(321) zero, this branch and the next produce the same layout,
				' whatever setdata(322) holds.
				If ((ACx_INT.setdata(321) = 0) And (ACx_INT.setdata(322) <> 0)) Then
					
					If ((ACx_INT.MonSTATUS2 And &H2000) = &H2000) Then
						
						If ((ACx_INT.MonSTATUS2 And &H2000) = &H2000) Then
							
							Cmd_Set012.Visible = True
							Lbl_012.Visible = True

							ACx_INT.VisibleSet(12) = True
							
						Else
							
							Cmd_Set012.Visible = False
							Lbl_012.Visible = False

							ACx_INT.VisibleSet(12) = False
							
						End If
						
					Else
						
						Cmd_Set012.Visible = True
						Lbl_012.Visible = True

						ACx_INT.VisibleSet(12) = True
						
					End If
					
					' msg194 is used whenever setdata(321) is zero. msg193 is used only when both
					' 321 and 322 are nonzero.
					Cmd_Set012.Text = My.Resources.msg194
                    ACx_INT.LoadResString1(12) = Cmd_Set012.Text

                    ' Item 19 replaces item 18 here. Items 16, 17 and 20 stay shown.
                    Cmd_Set016.Visible = True
                    Cmd_Set017.Visible = True
                    Cmd_Set018.Visible = False
                    Cmd_Set019.Visible = True
                    Cmd_Set020.Visible = True
                    Cmd_Set031.Visible = False

                    ACx_INT.VisibleSet(16) = True
                    ACx_INT.VisibleSet(17) = True
                    ACx_INT.VisibleSet(18) = False
                    ACx_INT.VisibleSet(19) = True
                    ACx_INT.VisibleSet(20) = True
                    ACx_INT.VisibleSet(31) = False

                    Lbl_016.Visible = True
                    Lbl_017.Visible = True
                    Lbl_018.Visible = False
                    Lbl_019.Visible = True
                    Lbl_020.Visible = True
                    Lbl_031.Visible = False

                    'UPGRADE_WARNING: Lbl_T016 プロパティには Visible or Visible の既定プロパティ設定が必要です。 詳細については、'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"' をクリックしてください。
                    Lbl_T016.Visible = True
                    'UPGRADE_WARNING: Lbl_T017 プロパティには Visible or Visible の既定プロパティ設定が必要です。 詳細については、'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"' をクリックしてください。
                    Lbl_T017.Visible = True
                    'UPGRADE_WARNING: Lbl_T018 プロパティには Visible or Visible の既定プロパティ設定が必要です。 詳細については、'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"' をクリックしてください。
                    Lbl_T018.Visible = False
                    'UPGRADE_WARNING: Lbl_T020 プロパティには Visible or Visible の既定プロパティ設定が必要です。 詳細については、'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"' をクリックしてください。
                    Lbl_T020.Visible = True
                    'UPGRADE_WARNING: Lbl_T031 プロパティには Visible or Visible の既定プロパティ設定が必要です。 詳細については、'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"' をクリックしてください。
                    Lbl_T031.Visible = False

                Else
					
					If ((ACx_INT.setdata(321) = 0) And (ACx_INT.setdata(322) = 0)) Then
						
						If ((ACx_INT.MonSTATUS2 And &H2000) = &H2000) Then
							
							If ((ACx_INT.MonSTATUS2 And &H2000) = &H2000) Then
								
								Cmd_Set012.Visible = True
								Lbl_012.Visible = True

								ACx_INT.VisibleSet(12) = True
								
							Else
								
								Cmd_Set012.Visible = False
								Lbl_012.Visible = False

								ACx_INT.VisibleSet(12) = False
								
							End If
							
						Else
							
							Cmd_Set012.Visible = True
							Lbl_012.Visible = True

							ACx_INT.VisibleSet(12) = True
							
						End If
						
						Cmd_Set012.Text = My.Resources.msg194
                        ACx_INT.LoadResString1(12) = Cmd_Set012.Text

                        Cmd_Set016.Visible = True
                        Cmd_Set017.Visible = True
                        Cmd_Set018.Visible = False
                        Cmd_Set019.Visible = True
                        Cmd_Set020.Visible = True
                        Cmd_Set031.Visible = False

                        ACx_INT.VisibleSet(16) = True
                        ACx_INT.VisibleSet(17) = True
                        ACx_INT.VisibleSet(18) = False
                        ACx_INT.VisibleSet(19) = True
                        ACx_INT.VisibleSet(20) = True
                        ACx_INT.VisibleSet(31) = False

                        Lbl_016.Visible = True
                        Lbl_017.Visible = True
                        Lbl_018.Visible = False
                        Lbl_019.Visible = True
                        Lbl_020.Visible = True
                        Lbl_031.Visible = False

                        'UPGRADE_WARNING: Lbl_T016 プロパティには Visible or Visible の既定プロパティ設定が必要です。 詳細については、'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"' をクリックしてください。
                        Lbl_T016.Visible = True
                        'UPGRADE_WARNING: Lbl_T017 プロパティには Visible or Visible の既定プロパティ設定が必要です。 詳細については、'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"' をクリックしてください。
                        Lbl_T017.Visible = True
                        'UPGRADE_WARNING: Lbl_T018 プロパティには Visible or Visible の既定プロパティ設定が必要です。 詳細については、'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"' をクリックしてください。
                        Lbl_T018.Visible = False
                        'UPGRADE_WARNING: Lbl_T020 プロパティには Visible or Visible の既定プロパティ設定が必要です。 詳細については、'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"' をクリックしてください。
                        Lbl_T020.Visible = True
                        'UPGRADE_WARNING: Lbl_T031 プロパティには Visible or Visible の既定プロパティ設定が必要です。 詳細については、'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"' をクリックしてください。
                        Lbl_T031.Visible = False

                    Else
						
						' Item 12 is hidden here and its caption is not reassigned, so
						' Cmd_Set012.Text and LoadResString1(12) keep whatever they held before.
						If ((ACx_INT.setdata(321) <> 0) And (ACx_INT.setdata(322) = 0)) Then
							
							Cmd_Set012.Visible = False
							Cmd_Set016.Visible = True
							Cmd_Set017.Visible = True
							Cmd_Set018.Visible = False
							Cmd_Set019.Visible = False
							Cmd_Set020.Visible = True
							Cmd_Set031.Visible = False

							ACx_INT.VisibleSet(12) = False
							ACx_INT.VisibleSet(16) = True
							ACx_INT.VisibleSet(17) = True
							ACx_INT.VisibleSet(18) = False
							ACx_INT.VisibleSet(19) = False
							ACx_INT.VisibleSet(20) = True
							ACx_INT.VisibleSet(31) = False

							Lbl_012.Visible = False
							Lbl_016.Visible = True
							Lbl_017.Visible = True
							Lbl_018.Visible = False
							Lbl_019.Visible = False
							Lbl_020.Visible = True
							Lbl_031.Visible = False

                            'UPGRADE_WARNING: Lbl_T016 プロパティには Visible or Visible の既定プロパティ設定が必要です。 詳細については、'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"' をクリックしてください。
                            Lbl_T016.Visible = True
                            'UPGRADE_WARNING: Lbl_T017 プロパティには Visible or Visible の既定プロパティ設定が必要です。 詳細については、'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"' をクリックしてください。
                            Lbl_T017.Visible = True
                            'UPGRADE_WARNING: Lbl_T018 プロパティには Visible or Visible の既定プロパティ設定が必要です。 詳細については、'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"' をクリックしてください。
                            Lbl_T018.Visible = False
                            'UPGRADE_WARNING: Lbl_T020 プロパティには Visible or Visible の既定プロパティ設定が必要です。 詳細については、'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"' をクリックしてください。
                            Lbl_T020.Visible = True
                            'UPGRADE_WARNING: Lbl_T031 プロパティには Visible or Visible の既定プロパティ設定が必要です。 詳細については、'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"' をクリックしてください。
                            Lbl_T031.Visible = False
							
						End If
						
					End If
					
				End If
				
			End If
			
		End If
		
		' MonOPUSE bit &H100 gates items 15, 28 and 32 to 36. When it is clear, all seven are
		' hidden. Cmd_Set039 further down tests the same bit.
		If ((ACx_INT.MonOPUSE And &H100) = &H100) Then
			
			' A zero setdata(319) leaves only items 35 and 36 of this group.
			If ((ACx_INT.setdata(319) = 0)) Then
				
				Cmd_Set015.Visible = False
				Cmd_Set028.Visible = False
				Cmd_Set032.Visible = False
				Cmd_Set033.Visible = False
				Cmd_Set034.Visible = False
				Cmd_Set035.Visible = True
				Cmd_Set036.Visible = True

                ACx_INT.VisibleSet(15) = False
                ACx_INT.VisibleSet(28) = False
                ACx_INT.VisibleSet(32) = False
                ACx_INT.VisibleSet(33) = False
                ACx_INT.VisibleSet(34) = False
                ACx_INT.VisibleSet(35) = True
                ACx_INT.VisibleSet(36) = True

                Lbl_015.Visible = False
                Lbl_028.Visible = False
                Lbl_032.Visible = False
                Lbl_033.Visible = False
                Lbl_034.Visible = False
                Lbl_035.Visible = True
                Lbl_036.Visible = True
                'UPGRADE_WARNING: Lbl_T015 プロパティには Visible or Visible の既定プロパティ設定が必要です。 詳細については、'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"' をクリックしてください。
                Lbl_T015.Visible = False
                'UPGRADE_WARNING: Lbl_T028 プロパティには Visible or Visible の既定プロパティ設定が必要です。 詳細については、'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"' をクリックしてください。
                Lbl_T028.Visible = False
                'UPGRADE_WARNING: Lbl_T033 プロパティには Visible or Visible の既定プロパティ設定が必要です。 詳細については、'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"' をクリックしてください。
                Lbl_T033.Visible = False
                'UPGRADE_WARNING: Lbl_T034 プロパティには Visible or Visible の既定プロパティ設定が必要です。 詳細については、'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"' をクリックしてください。
                Lbl_T034.Visible = False
                'UPGRADE_WARNING: Lbl_T035 プロパティには Visible or Visible の既定プロパティ設定が必要です。 詳細については、'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"' をクリックしてください。
                Lbl_T035.Visible = True
                'UPGRADE_WARNING: Lbl_T036 プロパティには Visible or Visible の既定プロパティ設定が必要です。 詳細については、'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"' をクリックしてください。
                Lbl_T036.Visible = True
				
			Else
				
				' A nonzero setdata(319) with a zero setdata(320) adds item 15 to items 35 and 36.
				If ((ACx_INT.setdata(320) = 0)) Then
					
					Cmd_Set015.Visible = True
					Cmd_Set028.Visible = False
					Cmd_Set032.Visible = False
					Cmd_Set033.Visible = False
					Cmd_Set034.Visible = False
					Cmd_Set035.Visible = True
					Cmd_Set036.Visible = True

					ACx_INT.VisibleSet(15) = True
					ACx_INT.VisibleSet(28) = False
					ACx_INT.VisibleSet(32) = False
					ACx_INT.VisibleSet(33) = False
					ACx_INT.VisibleSet(34) = False
					ACx_INT.VisibleSet(35) = True
					ACx_INT.VisibleSet(36) = True

                    Lbl_015.Visible = True
                    Lbl_028.Visible = False
                    Lbl_032.Visible = False
                    Lbl_033.Visible = False
                    Lbl_034.Visible = False
                    Lbl_035.Visible = True
                    Lbl_036.Visible = True
                    'UPGRADE_WARNING: Lbl_T015 プロパティには Visible or Visible の既定プロパティ設定が必要です。 詳細については、'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"' をクリックしてください。
                    Lbl_T015.Visible = True
                    'UPGRADE_WARNING: Lbl_T028 プロパティには Visible or Visible の既定プロパティ設定が必要です。 詳細については、'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"' をクリックしてください。
                    Lbl_T028.Visible = False
                    'UPGRADE_WARNING: Lbl_T033 プロパティには Visible or Visible の既定プロパティ設定が必要です。 詳細については、'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"' をクリックしてください。
                    Lbl_T033.Visible = False
                    'UPGRADE_WARNING: Lbl_T034 プロパティには Visible or Visible の既定プロパティ設定が必要です。 詳細については、'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"' をクリックしてください。
                    Lbl_T034.Visible = False
                    'UPGRADE_WARNING: Lbl_T035 プロパティには Visible or Visible の既定プロパティ設定が必要です。 詳細については、'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"' をクリックしてください。
                    Lbl_T035.Visible = True
                    'UPGRADE_WARNING: Lbl_T036 プロパティには Visible or Visible の既定プロパティ設定が必要です。 詳細については、'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"' をクリックしてください。
                    Lbl_T036.Visible = True
					
				Else
					
					' Lbl_015 is set further down with the other labels, so the button and its
					' label agree once this branch ends.
					Cmd_Set015.Visible = True

					ACx_INT.VisibleSet(15) = True
					
					' Item 28 is shown only when MonSETTYPE bit &H40 is clear. Its label pair is
					' set here rather than in the shared block below.
					If ((ACx_INT.MonSETTYPE And &H40) = &H40) Then
						
						Cmd_Set028.Visible = False

                        ACx_INT.VisibleSet(28) = False
                        Lbl_028.Visible = False
                        'UPGRADE_WARNING: Lbl_T028 プロパティには Visible or Visible の既定プロパティ設定が必要です。 詳細については、'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"' をクリックしてください。
                        Lbl_T028.Visible = False

					Else
						
						Cmd_Set028.Visible = True

                        ACx_INT.VisibleSet(28) = True
                        Lbl_028.Visible = True
                        'UPGRADE_WARNING: Lbl_T028 プロパティには Visible or Visible の既定プロパティ設定が必要です。 詳細については、'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"' をクリックしてください。
                        Lbl_T028.Visible = True
						
					End If
					
					' With both setdata(319) and setdata(320) nonzero, items 32 to 35 are shown
					' and item 36 is hidden. This is the only layout in the group without item 36.
					Cmd_Set032.Visible = True
					Cmd_Set033.Visible = True
					Cmd_Set034.Visible = True
					Cmd_Set035.Visible = True
					Cmd_Set036.Visible = False

					ACx_INT.VisibleSet(32) = True
					ACx_INT.VisibleSet(33) = True
					ACx_INT.VisibleSet(34) = True
					ACx_INT.VisibleSet(35) = True
					ACx_INT.VisibleSet(36) = False

                    Lbl_015.Visible = True
                    Lbl_032.Visible = True
                    Lbl_033.Visible = True
                    Lbl_034.Visible = True
                    Lbl_035.Visible = True
                    Lbl_036.Visible = False
                    'UPGRADE_WARNING: Lbl_T015 プロパティには Visible or Visible の既定プロパティ設定が必要です。 詳細については、'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"' をクリックしてください。
                    Lbl_T015.Visible = True
                    'UPGRADE_WARNING: Lbl_T033 プロパティには Visible or Visible の既定プロパティ設定が必要です。 詳細については、'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"' をクリックしてください。
                    Lbl_T033.Visible = True
                    'UPGRADE_WARNING: Lbl_T034 プロパティには Visible or Visible の既定プロパティ設定が必要です。 詳細については、'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"' をクリックしてください。
                    Lbl_T034.Visible = True
                    'UPGRADE_WARNING: Lbl_T035 プロパティには Visible or Visible の既定プロパティ設定が必要です。 詳細については、'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"' をクリックしてください。
                    Lbl_T035.Visible = True
                    'UPGRADE_WARNING: Lbl_T036 プロパティには Visible or Visible の既定プロパティ設定が必要です。 詳細については、'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"' をクリックしてください。
                    Lbl_T036.Visible = False
					
				End If
				
			End If
			
		Else
			
            ' Without the &H100 option, none of these seven items may remain visible, whatever
            ' setdata(319) and setdata(320) hold.
            Cmd_Set015.Visible = False
            Cmd_Set028.Visible = False
            Cmd_Set032.Visible = False
            Cmd_Set033.Visible = False
            Cmd_Set034.Visible = False
            Cmd_Set035.Visible = False
            Cmd_Set036.Visible = False

            ACx_INT.VisibleSet(15) = False
            ACx_INT.VisibleSet(28) = False
            ACx_INT.VisibleSet(32) = False
            ACx_INT.VisibleSet(33) = False
            ACx_INT.VisibleSet(34) = False
            ACx_INT.VisibleSet(35) = False
            ACx_INT.VisibleSet(36) = False

            Lbl_015.Visible = False
            Lbl_028.Visible = False
            Lbl_032.Visible = False
            Lbl_033.Visible = False
            Lbl_034.Visible = False
            Lbl_035.Visible = False
            Lbl_036.Visible = False
            'UPGRADE_WARNING: Lbl_T015 プロパティには Visible or Visible の既定プロパティ設定が必要です。 詳細については、'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"' をクリックしてください。
            Lbl_T015.Visible = False
            'UPGRADE_WARNING: Lbl_T028 プロパティには Visible or Visible の既定プロパティ設定が必要です。 詳細については、'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"' をクリックしてください。
            Lbl_T028.Visible = False
            'UPGRADE_WARNING: Lbl_T033 プロパティには Visible or Visible の既定プロパティ設定が必要です。 詳細については、'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"' をクリックしてください。
            Lbl_T033.Visible = False
            'UPGRADE_WARNING: Lbl_T034 プロパティには Visible or Visible の既定プロパティ設定が必要です。 詳細については、'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"' をクリックしてください。
            Lbl_T034.Visible = False
            'UPGRADE_WARNING: Lbl_T035 プロパティには Visible or Visible の既定プロパティ設定が必要です。 詳細については、'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"' をクリックしてください。
            Lbl_T035.Visible = False
            'UPGRADE_WARNING: Lbl_T036 プロパティには Visible or Visible の既定プロパティ設定が必要です。 詳細については、'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"' をクリックしてください。
            Lbl_T036.Visible = False
			
		End If
		
		' MonOPUSE bit &H1 gates items 38 to 43. Items 40 and 41 are always shown when the bit is
		' set.
		If ((ACx_INT.MonOPUSE And &H1) = &H1) Then
			
			Cmd_Set040.Visible = True
			Cmd_Set041.Visible = True

			ACx_INT.VisibleSet(40) = True
			ACx_INT.VisibleSet(41) = True
			
			Lbl_040.Visible = True
			Lbl_041.Visible = True
			
			' Item 38 appears when any of setdata(40) to setdata(43) equals 7 or 14. For example,
			' setdata(42) = 14 alone is enough. Any other values hide both 38 and 39.
			If ((ACx_INT.setdata(40) = 7) Or (ACx_INT.setdata(41) = 7) Or (ACx_INT.setdata(42) = 7) Or (ACx_INT.setdata(43) = 7) Or (ACx_INT.setdata(40) = 14) Or (ACx_INT.setdata(41) = 14) Or (ACx_INT.setdata(42) = 14) Or (ACx_INT.setdata(43) = 14)) Then
				
				Cmd_Set038.Visible = True

				ACx_INT.VisibleSet(38) = True
				Lbl_038.Visible = True
                'UPGRADE_WARNING: Lbl_T038 プロパティには Visible or Visible の既定プロパティ設定が必要です。 詳細については、'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"' をクリックしてください。
                Lbl_T038.Visible = True
				
				' Item 39 needs item 38's condition plus MonOPUSE bit &H100, the same bit that
				' gates items 15 to 36.
				If ((ACx_INT.MonOPUSE And &H100) = &H100) Then
					
					Cmd_Set039.Visible = True

					ACx_INT.VisibleSet(39) = True
					
					Lbl_039.Visible = True
					'UPGRADE_WARNING: Lbl_T039 プロパティには Visible or Visible の既定プロパティ設定が必要です。 詳細については、'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"' をクリックしてください。
					Lbl_T039.Visible = True
					
				Else
					
					Cmd_Set039.Visible = False

					ACx_INT.VisibleSet(39) = False
					
					Lbl_039.Visible = False
					'UPGRADE_WARNING: Lbl_T039 プロパティには Visible or Visible の既定プロパティ設定が必要です。 詳細については、'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"' をクリックしてください。
					Lbl_T039.Visible = False
					
				End If
				
			Else
				
				Cmd_Set038.Visible = False
				Cmd_Set039.Visible = False
				
				ACx_INT.VisibleSet(38) = False
				ACx_INT.VisibleSet(39) = False
				
				Lbl_038.Visible = False
				Lbl_039.Visible = False
				'UPGRADE_WARNING: Lbl_T038 プロパティには Visible or Visible の既定プロパティ設定が必要です。 詳細については、'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"' をクリックしてください。
				Lbl_T038.Visible = False
				'UPGRADE_WARNING: Lbl_T039 プロパティには Visible or Visible の既定プロパティ設定が必要です。 詳細については、'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"' をクリックしてください。
				Lbl_T039.Visible = False
				
			End If
			
			' Within the &H1 option, MonOPUSE bit &H80 hides items 42 and 43. Items 40 and 41 are
			' unaffected.
			If ((ACx_INT.MonOPUSE And &H80) = &H80) Then
				
				Cmd_Set042.Visible = False
				Cmd_Set043.Visible = False
				
				ACx_INT.VisibleSet(42) = False
				ACx_INT.VisibleSet(43) = False
				
				Lbl_042.Visible = False
				Lbl_043.Visible = False
				
			Else
				
				Cmd_Set042.Visible = True
				Cmd_Set043.Visible = True
				
				ACx_INT.VisibleSet(42) = True
				ACx_INT.VisibleSet(43) = True
				
				Lbl_042.Visible = True
				Lbl_043.Visible = True
				
			End If
			
		Else
			
			' With bit &H1 clear, all six items are hidden, even if setdata(40) to setdata(43)
			' hold 7 or 14.
			Cmd_Set038.Visible = False
			Cmd_Set039.Visible = False
			Cmd_Set040.Visible = False
			Cmd_Set041.Visible = False
			Cmd_Set042.Visible = False
			Cmd_Set043.Visible = False
			
			ACx_INT.VisibleSet(38) = False
			ACx_INT.VisibleSet(39) = False
			ACx_INT.VisibleSet(40) = False
			ACx_INT.VisibleSet(41) = False
			ACx_INT.VisibleSet(42) = False
			ACx_INT.VisibleSet(43) = False
			
			Lbl_038.Visible = False
			Lbl_039.Visible = False
			Lbl_040.Visible = False
			Lbl_041.Visible = False
			Lbl_042.Visible = False
			Lbl_043.Visible = False
			'UPGRADE_WARNING: Lbl_T038 プロパティには Visible or Visible の既定プロパティ設定が必要です。 詳細については、'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"' をクリックしてください。
			Lbl_T038.Visible = False
			'UPGRADE_WARNING: Lbl_T039 プロパティには Visible or Visible の既定プロパティ設定が必要です。 詳細については、'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"' をクリックしてください。
			Lbl_T039.Visible = False
			
		End If
		
		' MonOPUSE bit &H800 shows or hides items 80 to 83 as one block. No setdata value affects
		' them.
		If ((ACx_INT.MonOPUSE And &H800) = &H800) Then
			
			Cmd_Set080.Visible = True
			Cmd_Set081.Visible = True
			Cmd_Set082.Visible = True
			Cmd_Set083.Visible = True
			
			ACx_INT.VisibleSet(80) = True
			ACx_INT.VisibleSet(81) = True
			ACx_INT.VisibleSet(82) = True
			ACx_INT.VisibleSet(83) = True
			
			Lbl_080.Visible = True
			Lbl_081.Visible = True
			Lbl_082.Visible = True
			Lbl_083.Visible = True
			
			
			'UPGRADE_WARNING: Lbl_T081 プロパティには Visible or Visible の既定プロパティ設定が必要です。 詳細については、'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"' をクリックしてください。
			Lbl_T081.Visible = True
			'UPGRADE_WARNING: Lbl_T082 プロパティには Visible or Visible の既定プロパティ設定が必要です。 詳細については、'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"' をクリックしてください。
			Lbl_T082.Visible = True
			'UPGRADE_WARNING: Lbl_T083 プロパティには Visible or Visible の既定プロパティ設定が必要です。 詳細については、'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"' をクリックしてください。
			Lbl_T083.Visible = True
			
		Else
			
			Cmd_Set080.Visible = False
			Cmd_Set081.Visible = False
			Cmd_Set082.Visible = False
			Cmd_Set083.Visible = False
			
			ACx_INT.VisibleSet(80) = False
			ACx_INT.VisibleSet(81) = False
			ACx_INT.VisibleSet(82) = False
			ACx_INT.VisibleSet(83) = False
			
			Lbl_080.Visible = False
			Lbl_081.Visible = False
			Lbl_082.Visible = False
			Lbl_083.Visible = False
			
			
			'UPGRADE_WARNING: Lbl_T081 プロパティには Visible or Visible の既定プロパティ設定が必要です。 詳細については、'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"' をクリックしてください。
			Lbl_T081.Visible = False
			'UPGRADE_WARNING: Lbl_T082 プロパティには Visible or Visible の既定プロパティ設定が必要です。 詳細については、'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"' をクリックしてください。
			Lbl_T082.Visible = False
			'UPGRADE_WARNING: Lbl_T083 プロパティには Visible or Visible の既定プロパティ設定が必要です。 詳細については、'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"' をクリックしてください。
			Lbl_T083.Visible = False
			
		End If
		
		' MonOPUSE bit &H200 shows or hides items 84 to 86 as one block.
		If ((ACx_INT.MonOPUSE And &H200) = &H200) Then
			
			Cmd_Set084.Visible = True
			Cmd_Set085.Visible = True
			Cmd_Set086.Visible = True
			
			ACx_INT.VisibleSet(84) = True
			ACx_INT.VisibleSet(85) = True
			ACx_INT.VisibleSet(86) = True
			
			Lbl_084.Visible = True
			Lbl_085.Visible = True
			Lbl_086.Visible = True
			'UPGRADE_WARNING: Lbl_T085 プロパティには Visible or Visible の既定プロパティ設定が必要です。 詳細については、'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"' をクリックしてください。
			Lbl_T085.Visible = True
			'UPGRADE_WARNING: Lbl_T086 プロパティには Visible or Visible の既定プロパティ設定が必要です。 詳細については、'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"' をクリックしてください。
			Lbl_T086.Visible = True
			
		Else
			
			Cmd_Set084.Visible = False
			Cmd_Set085.Visible = False
			Cmd_Set086.Visible = False
			
			ACx_INT.VisibleSet(84) = False
			ACx_INT.VisibleSet(85) = False
			ACx_INT.VisibleSet(86) = False
			
			Lbl_084.Visible = False
			Lbl_085.Visible = False
			Lbl_086.Visible = False
			
			'UPGRADE_WARNING: Lbl_T085 プロパティには Visible or Visible の既定プロパティ設定が必要です。 詳細については、'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"' をクリックしてください。
			Lbl_T085.Visible = False
			'UPGRADE_WARNING: Lbl_T086 プロパティには Visible or Visible の既定プロパティ設定が必要です。 詳細については、'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"' をクリックしてください。
			Lbl_T086.Visible = False
			
		End If
		
		' Only a setdata(76) of exactly 1 selects msg491. Zero or any other value gives msg490.
		' Cmd_Set099 visibility is not changed here, only its caption.
		If ((ACx_INT.setdata(76) = 1)) Then
			
			Cmd_Set099.Text = My.Resources.msg491
			
		Else
			
			Cmd_Set099.Text = My.Resources.msg490
			
		End If
		
		' This runs last, so the auto/manual item and its captions are refreshed after every other
		' item on each call.
		Call AUTO_MANUALDisplay()
		
	End Sub
	
	
	''' <summary>
	''' Shows or hides item 101 from MonSTATUS2 and rebuilds the Lbl_100 and Lbl_101 captions. It is
	''' public and can be called on its own to refresh just this item.
	''' </summary>
	Public Sub AUTO_MANUALDisplay()
		
		' MonSTATUS2 bit &H800 decides item 101. setdata(100) is overwritten with 1 or 0 on every
		' call, so any other value stored there does not survive.
		If ((ACx_INT.MonSTATUS2 And &H800) = &H800) Then
			
			' setdata(100) is written before the captions are built at the end of this method.
			ACx_INT.setdata(100) = 1
			Cmd_Set101.Visible = True

			' Item 101's visibility is recorded under index 100, not 101.
			ACx_INT.VisibleSet(100) = True
			Lbl_101.Visible = True
			'UPGRADE_WARNING: Lbl_T101 プロパティには Visible or Visible の既定プロパティ設定が必要です。 詳細については、'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"' をクリックしてください。
			Lbl_T101.Visible = True
			
		Else
			
			ACx_INT.setdata(100) = 0
			Cmd_Set101.Visible = False

			ACx_INT.VisibleSet(100) = False
			Lbl_101.Visible = False
			'UPGRADE_WARNING: Lbl_T101 プロパティには Visible or Visible の既定プロパティ設定が必要です。 詳細については、'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"' をクリックしてください。
			Lbl_T101.Visible = False
			
		End If

        ' Both captions are rebuilt whether item 101 is shown or hidden.
        Lbl_100.Text = ACx_INT.MakeTextdata(100)
        Lbl_101.Text = ACx_INT.MakeTextdata(101)

        ' These captions are stored one index lower, at 99 and 100, matching the VisibleSet(100)
        ' entry used for item 101.
        ACx_INT.LoadResString2(99) = Lbl_100.Text
        ACx_INT.LoadResString2(100) = Lbl_101.Text

	End Sub
	
End Class
