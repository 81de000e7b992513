Option Strict Off
Option Explicit On

Module ModAutoComplete
	
	'
	'===================================================================
	'PURPOSE
	'   Determines if a combo box should autocomplete or not.  It
	'looks at the text in the combo box and compares it with the
	'items in the list attempting to match as many characters as are
	'in the combo box.  If a match is found, the extra characters are
	'added to the text in the combo box and the added characters are
	'highlighted.  If no match is found, the combo box text remains
	'unchanged.  The highlighted characters will be replaced by any
	'additional characters which are typed.
	'
	'PARAMETERS
	'   comboByRef   The combo box on which this routine is being
	'                executed.  This must be a module level object and
	'                must be passed ByRef.
	'
	'RETURNS
	'   Boolean      Indicator of success or failure in finding a
	'                match.  If successful, it returns True; if no
	'                match was found, returns False.
	'
	'USAGE
	'   Call this routine from the KeyPress event and/or the Change
	'event of any combo box.  Autocomplete is best integrated so
	'that it will work for all combo boxes.  The following are
	'guidelines:
	'   1. Place code in the Change event of every combo box, calling
	'      this routine.
	'   2. In the KeyPress event of the combo box, ignore any of the
	'      following keys:  vbKeyDelete and vbKeyBack.  All other
	'      characters can be deleted.
	'   3. The KeyUp and LostFocus events added little value and
	'      caused sporadic problems with occasional undesired text
	'      changes.  Therefore, their use is discouraged.
	'   4. To be optomized, any combo boxes with the listcount
	'      greater than 30 (about three pages of list items up or
	'      down) should be set to increment by 30 for the KeyDown
	'      (pressing Page Up/Down) events.
	'===================================================================
	'
	Function ComboAutoComplete(ByRef comboObj As System.Windows.Forms.ComboBox) As Boolean
		ComboAutoComplete = False
		
		Try
			With comboObj
				
				If .Text <> vbNullString Then
					
					' Tag holds the text from the previous call. Complete only when the text is
					' one character longer and contains it, or when the first character changed. A
					' deletion, e.g. Tag "300" to Text "30", just records the text. 597 marks a
					' completion in progress.
					If ((InStr(1, .Text, .Tag, vbTextCompare) <> 0 And Len(.Tag) = Len(.Text) - 1) Or ((Left(.Text, 1) <> Left(.Tag, 1)) And .Tag <> Nothing)) And .Tag <> "597" Then
						
						Dim lngMatch As Long
						Dim lngStart As Long
						Dim strText As String
						Dim strPrevText As String
						Dim lngLength As Long
						
						strText = .Text
						lngLength = Len(strText)
						' FindString returns the first item starting with the text, ignoring case,
						' and -1 when there is none.
						lngMatch = .FindString(strText)
						
						ComboAutoComplete = lngMatch <> -1
						
						If ComboAutoComplete Then
							' Characters to append: typed "30" matching item "30000" gives 3.
							' "000" is added and selected from position 2, so the next keystroke
							' replaces it.
							lngStart = Len(.Items(lngMatch)) - lngLength
							' Turn off change tag so the change event doesn't
							' erase the tag.
							.Tag = 597
							
							strPrevText = strText
							.Text = .Text & Right(.Items(lngMatch), lngStart)
							.SelectionStart = lngLength
							.SelectionLength = lngStart
							' Tag gets the typed text, not the completed one, so typing "300" next
							' counts as one added character.
							.Tag = strPrevText
						End If
					ElseIf .Tag <> "597" Then 
						.Tag = .Text
					End If
				End If
			End With
			
		Catch ex As Exception
			' Usually, it will not be desireable to have an error message
			' if the control is destroyed.
			'
			MsgBox(ex.Message & ex.StackTrace, 0)
		End Try
		
	End Function
End Module
