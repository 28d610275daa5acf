' Ranks the current five-card hand and reacts in one of two ways. While BtnApostar is enabled it
' ticks the CheckRetener boxes of the cards worth keeping. Otherwise it paints those boxes, the
' hand's label and its count label red, and passes a hand key to Operacion.SubMensajeSonoro. It
' reads ValorCarta and PaloCarta by dealt position, and CartasOrdenadas, which SubOrdenar fills
' with each card's value (column 1) and position (column 2). One long If/ElseIf chain tests hands
' from strongest to weakest, so only the first match acts; a separate sub-chain runs when
' MenuBaraja0 is checked and a card has value 15.
Option Strict Off
Option Explicit On
Partial Friend Class PokerTec
	Inherits System.Windows.Forms.Form
#Region "Calculo Jugadas"
	''' <summary>
	''' Runs after the hand is in ValorCarta and PaloCarta; it shifts CartasOrdenadas for the
	''' duration of the checks and restores it at the end, so later readers of the array see what
	''' SubOrdenar produced.
	''' </summary>
	Private Sub SubCalculoJugadas()
		' The sorted-row checks below compare neighbouring rows (equal runs, steps of one), so
		' they assume SubOrdenar leaves the rows in ascending value order; the wild-card branch
		' also treats row 5 as the card of value 15, which only holds if 15 sorts last.
		SubOrdenar()
		' Column 2 becomes zero-based because it is used directly as a CheckRetener index, and the
		' loops over CheckRetener run 0 to 4: a card stored at position 3 selects CheckRetener(2),
		' the box that goes with ValorCarta(3).
		CartasOrdenadas(1, 2) = CartasOrdenadas(1, 2) - 1
		CartasOrdenadas(2, 2) = CartasOrdenadas(2, 2) - 1
		CartasOrdenadas(3, 2) = CartasOrdenadas(3, 2) - 1
		CartasOrdenadas(4, 2) = CartasOrdenadas(4, 2) - 1
		CartasOrdenadas(5, 2) = CartasOrdenadas(5, 2) - 1
		' Lowering every value by one leaves equality and step-of-one comparisons between rows
		' unchanged, e.g. 6,7,8,9 becomes 5,6,7,8 and still passes the run test.
		CartasOrdenadas(1, 1) = CartasOrdenadas(1, 1) - 1
		CartasOrdenadas(2, 1) = CartasOrdenadas(2, 1) - 1
		CartasOrdenadas(3, 1) = CartasOrdenadas(3, 1) - 1
		CartasOrdenadas(4, 1) = CartasOrdenadas(4, 1) - 1
		CartasOrdenadas(5, 1) = CartasOrdenadas(5, 1) - 1
		'jugadas de 3
		If MenuBaraja0.Checked = True And (ValorCarta(1) = 15 Or ValorCarta(2) = 15 Or ValorCarta(3) = 15 Or ValorCarta(4) = 15 Or ValorCarta(5) = 15) Then
			' In this branch the 15 fills whatever the natural cards lack, so each hand is one
			' step above what the four naturals show. VB's And binds tighter than Or, so this
			' condition is five And-groups joined by Or: each asks whether four of the five raw
			' positions share one value other than 15, which with the wild card gives RePoker.
			If ValorCarta(1) = ValorCarta(2) And ValorCarta(1) = ValorCarta(3) And ValorCarta(1) = ValorCarta(4) And ValorCarta(1) <> 15 Or ValorCarta(1) = ValorCarta(3) And ValorCarta(1) = ValorCarta(4) And ValorCarta(1) = ValorCarta(5) And ValorCarta(1) <> 15 Or ValorCarta(1) = ValorCarta(2) And ValorCarta(1) = ValorCarta(4) And ValorCarta(1) = ValorCarta(5) And ValorCarta(1) <> 15 Or ValorCarta(1) = ValorCarta(2) And ValorCarta(1) = ValorCarta(3) And ValorCarta(1) = ValorCarta(5) And ValorCarta(1) <> 15 Or ValorCarta(2) = ValorCarta(3) And ValorCarta(2) = ValorCarta(4) And ValorCarta(2) = ValorCarta(5) And ValorCarta(2) <> 15 Then
				' The same two-way split repeats in every branch: before the bet the hold boxes
				' are ticked as a suggestion, after it the same boxes are marked red along with
				' the hand's labels and a sound key.
				If BtnApostar.Enabled = True Then
					For i As Byte = 0 To 4
						CheckRetener(i).Checked = True
					Next 
				Else
					For i As Byte = 0 To 4
						CheckRetener(i).ForeColor = Color.Red
					Next 
					EtqRepoker.ForeColor = Color.Red
					EtqNumeroRepoker.ForeColor = Color.Red
					Operacion.SubMensajeSonoro("RePoker")
				End If
			ElseIf ((PaloCarta(1) = PaloCarta(2) And PaloCarta(1) = PaloCarta(3) And PaloCarta(1) = PaloCarta(4) And ValorCarta(5) = 15) Or (PaloCarta(1) = PaloCarta(2) And PaloCarta(1) = PaloCarta(3) And PaloCarta(1) = PaloCarta(5) And ValorCarta(4) = 15) Or (PaloCarta(1) = PaloCarta(2) And PaloCarta(1) = PaloCarta(5) And PaloCarta(1) = PaloCarta(4) And ValorCarta(3) = 15) Or (PaloCarta(1) = PaloCarta(5) And PaloCarta(1) = PaloCarta(3) And PaloCarta(1) = PaloCarta(4) And ValorCarta(2) = 15) Or (PaloCarta(2) = PaloCarta(3) And PaloCarta(2) = PaloCarta(4) And PaloCarta(2) = PaloCarta(5) And ValorCarta(1) = 15)) And (CartasOrdenadas(1, 1) = CartasOrdenadas(2, 1) - 1 And CartasOrdenadas(2, 1) = CartasOrdenadas(3, 1) - 1 And CartasOrdenadas(3, 1) = CartasOrdenadas(4, 1) - 1) And CartasOrdenadas(5, 1) <> CartasOrdenadas(4, 1) Then
				' Straight flush with the wild card: four positions share a suit while the fifth
				' is the 15, and sorted rows 1 to 4 climb by one, e.g. 8,9,10,11 of one suit plus
				' the 15. It sits after RePoker and before Poker, and all five cards are held.
				If BtnApostar.Enabled = True Then
					For i As Byte = 0 To 4
						CheckRetener(i).Checked = True
					Next 
				Else
					For i As Byte = 0 To 4
						CheckRetener(i).ForeColor = Color.Red
					Next 
					EtqEscaleraColor.ForeColor = Color.Red
					EtqNumeroEscaleraColor.ForeColor = Color.Red
					Operacion.SubMensajeSonoro("EscaleraC")
				End If
			ElseIf CartasOrdenadas(1, 1) = CartasOrdenadas(2, 1) And CartasOrdenadas(1, 1) = CartasOrdenadas(3, 1) And CartasOrdenadas(1, 1) <> 15 Then
				' Poker with the wild card: three equal natural values in sorted rows 1 to 3 plus
				' the wild card, reached through row 5's position; row 4, the odd card, stays
				' unticked. Example: 4,4,4,9,15 holds the three 4s and the 15.
				If BtnApostar.Enabled = True Then
					CheckRetener(CartasOrdenadas(1, 2)).Checked = True
					CheckRetener(CartasOrdenadas(2, 2)).Checked = True
					CheckRetener(CartasOrdenadas(3, 2)).Checked = True
					CheckRetener(CartasOrdenadas(5, 2)).Checked = True
				Else
					CheckRetener(CartasOrdenadas(1, 2)).ForeColor = Color.Red
					CheckRetener(CartasOrdenadas(2, 2)).ForeColor = Color.Red
					CheckRetener(CartasOrdenadas(3, 2)).ForeColor = Color.Red
					CheckRetener(CartasOrdenadas(5, 2)).ForeColor = Color.Red
					EtqPoker.ForeColor = Color.Red
					EtqNumeroPoker.ForeColor = Color.Red
					Operacion.SubMensajeSonoro("Poker")
				End If
			ElseIf CartasOrdenadas(2, 1) = CartasOrdenadas(3, 1) And CartasOrdenadas(2, 1) = CartasOrdenadas(4, 1) And CartasOrdenadas(2, 1) <> 15 Then
				' Same poker test for three equal values in rows 2 to 4, e.g. 2,7,7,7,15, where
				' row 1 is the odd card and is not held.
				If BtnApostar.Enabled = True Then
					CheckRetener(CartasOrdenadas(2, 2)).Checked = True
					CheckRetener(CartasOrdenadas(3, 2)).Checked = True
					CheckRetener(CartasOrdenadas(4, 2)).Checked = True
					CheckRetener(CartasOrdenadas(5, 2)).Checked = True
				Else
					CheckRetener(CartasOrdenadas(2, 2)).ForeColor = Color.Red
					CheckRetener(CartasOrdenadas(3, 2)).ForeColor = Color.Red
					CheckRetener(CartasOrdenadas(4, 2)).ForeColor = Color.Red
					CheckRetener(CartasOrdenadas(5, 2)).ForeColor = Color.Red
					EtqPoker.ForeColor = Color.Red
					EtqNumeroPoker.ForeColor = Color.Red
					Operacion.SubMensajeSonoro("Poker")
				End If
			ElseIf CartasOrdenadas(1, 1) = CartasOrdenadas(2, 1) And CartasOrdenadas(3, 1) = CartasOrdenadas(4, 1) And CartasOrdenadas(5, 1) <> CartasOrdenadas(4, 1) Then
				' Two natural pairs in rows 1-2 and 3-4 plus the wild card count as Full, e.g.
				' 3,3,8,8,15; the poker checks above take precedence whenever they also match.
				If BtnApostar.Enabled = True Then
					CheckRetener(CartasOrdenadas(1, 2)).Checked = True
					CheckRetener(CartasOrdenadas(2, 2)).Checked = True
					CheckRetener(CartasOrdenadas(3, 2)).Checked = True
					CheckRetener(CartasOrdenadas(4, 2)).Checked = True
					CheckRetener(CartasOrdenadas(5, 2)).Checked = True
				Else
					CheckRetener(CartasOrdenadas(1, 2)).ForeColor = Color.Red
					CheckRetener(CartasOrdenadas(2, 2)).ForeColor = Color.Red
					CheckRetener(CartasOrdenadas(3, 2)).ForeColor = Color.Red
					CheckRetener(CartasOrdenadas(4, 2)).ForeColor = Color.Red
					CheckRetener(CartasOrdenadas(5, 2)).ForeColor = Color.Red
					EtqFull.ForeColor = Color.Red
					EtqNumeroFull.ForeColor = Color.Red
					Operacion.SubMensajeSonoro("Full")
				End If
			ElseIf ((PaloCarta(1) = PaloCarta(2) And PaloCarta(1) = PaloCarta(3) And PaloCarta(1) = PaloCarta(4) And ValorCarta(5) = 15) Or (PaloCarta(1) = PaloCarta(3) And PaloCarta(1) = PaloCarta(4) And PaloCarta(1) = PaloCarta(5) And ValorCarta(2) = 15) Or (PaloCarta(1) = PaloCarta(2) And PaloCarta(1) = PaloCarta(4) And PaloCarta(1) = PaloCarta(5) And ValorCarta(3) = 15) Or (PaloCarta(1) = PaloCarta(2) And PaloCarta(1) = PaloCarta(3) And PaloCarta(1) = PaloCarta(5) And ValorCarta(4) = 15) Or (PaloCarta(2) = PaloCarta(3) And PaloCarta(2) = PaloCarta(4) And PaloCarta(2) = PaloCarta(5) And ValorCarta(1) = 15)) And CartasOrdenadas(5, 1) <> CartasOrdenadas(4, 1) Then
				' Flush with the wild card: four positions share a suit and the remaining position
				' holds the 15, whose own suit is never compared. All five cards are held.
				If BtnApostar.Enabled = True Then
					For i As Byte = 0 To 4
						CheckRetener(i).Checked = True
					Next 
				Else
					For i As Byte = 0 To 4
						CheckRetener(i).ForeColor = Color.Red
					Next 
					EtqColor.ForeColor = Color.Red
					EtqNumeroColor.ForeColor = Color.Red
					Operacion.SubMensajeSonoro("Color")
				End If
			ElseIf (CartasOrdenadas(1, 1) = CartasOrdenadas(2, 1) - 1 And CartasOrdenadas(2, 1) = CartasOrdenadas(3, 1) - 1 And CartasOrdenadas(3, 1) = CartasOrdenadas(4, 1) - 1) And CartasOrdenadas(5, 1) <> CartasOrdenadas(4, 1) Then
				' Straight with the wild card: sorted rows 1 to 4 rise by one and the 15 completes
				' the run, e.g. 5,6,7,8 plus 15. Suits are not checked because the flush test
				' above already had its turn.
				If BtnApostar.Enabled = True Then
					For i As Byte = 0 To 4
						CheckRetener(i).Checked = True
					Next 
				Else
					For i As Byte = 0 To 4
						CheckRetener(i).ForeColor = Color.Red
					Next 
					EtqEscalera.ForeColor = Color.Red
					EtqNumeroEscalera.ForeColor = Color.Red
					Operacion.SubMensajeSonoro("Escalera")
				End If
			ElseIf ValorCarta(1) = ValorCarta(2) And ValorCarta(1) <> 15 Then
				' From here the wild card turns any natural pair into Trio. The pair is found on
				' raw positions, ValorCarta(k) going with CheckRetener(k-1), and the first match
				' in the order 1-2, 1-3 through 4-5 wins; the wild card is added through sorted
				' row 5. Example: values 7,2,7,15,10 match 1-3 and hold boxes 0 and 2 plus the box
				' of sorted row 5.
				If BtnApostar.Enabled = True Then
					CheckRetener(0).Checked = True
					CheckRetener(1).Checked = True
					CheckRetener(CartasOrdenadas(5, 2)).Checked = True
				Else
					CheckRetener(0).ForeColor = Color.Red
					CheckRetener(1).ForeColor = Color.Red
					CheckRetener(CartasOrdenadas(5, 2)).ForeColor = Color.Red
					EtqTrio.ForeColor = Color.Red
					EtqNumeroTrio.ForeColor = Color.Red
					Operacion.SubMensajeSonoro("Trio")
				End If
			ElseIf ValorCarta(1) = ValorCarta(3) And ValorCarta(1) <> 15 Then
				If BtnApostar.Enabled = True Then
					CheckRetener(0).Checked = True
					CheckRetener(2).Checked = True
					CheckRetener(CartasOrdenadas(5, 2)).Checked = True
				Else
					CheckRetener(0).ForeColor = Color.Red
					CheckRetener(2).ForeColor = Color.Red
					CheckRetener(CartasOrdenadas(5, 2)).ForeColor = Color.Red
					EtqTrio.ForeColor = Color.Red
					EtqNumeroTrio.ForeColor = Color.Red
					Operacion.SubMensajeSonoro("Trio")
				End If
			ElseIf ValorCarta(1) = ValorCarta(4) And ValorCarta(1) <> 15 Then
				If BtnApostar.Enabled = True Then
					CheckRetener(0).Checked = True
					CheckRetener(3).Checked = True
					CheckRetener(CartasOrdenadas(5, 2)).Checked = True
				Else
					CheckRetener(0).ForeColor = Color.Red
					CheckRetener(3).ForeColor = Color.Red
					CheckRetener(CartasOrdenadas(5, 2)).ForeColor = Color.Red
					EtqTrio.ForeColor = Color.Red
					EtqNumeroTrio.ForeColor = Color.Red
					Operacion.SubMensajeSonoro("Trio")
				End If
			ElseIf ValorCarta(1) = ValorCarta(5) And ValorCarta(1) <> 15 Then
				If BtnApostar.Enabled = True Then
					CheckRetener(0).Checked = True
					CheckRetener(4).Checked = True
					CheckRetener(CartasOrdenadas(5, 2)).Checked = True
				Else
					CheckRetener(0).ForeColor = Color.Red
					CheckRetener(4).ForeColor = Color.Red
					CheckRetener(CartasOrdenadas(5, 2)).ForeColor = Color.Red
					EtqTrio.ForeColor = Color.Red
					EtqNumeroTrio.ForeColor = Color.Red
					Operacion.SubMensajeSonoro("Trio")
				End If
			ElseIf ValorCarta(2) = ValorCarta(3) And ValorCarta(2) <> 15 Then
				If BtnApostar.Enabled = True Then
					CheckRetener(1).Checked = True
					CheckRetener(2).Checked = True
					CheckRetener(CartasOrdenadas(5, 2)).Checked = True
				Else
					CheckRetener(1).ForeColor = Color.Red
					CheckRetener(2).ForeColor = Color.Red
					CheckRetener(CartasOrdenadas(5, 2)).ForeColor = Color.Red
					EtqTrio.ForeColor = Color.Red
					EtqNumeroTrio.ForeColor = Color.Red
					Operacion.SubMensajeSonoro("Trio")
				End If
			ElseIf ValorCarta(2) = ValorCarta(4) And ValorCarta(2) <> 15 Then
				If BtnApostar.Enabled = True Then
					CheckRetener(1).Checked = True
					CheckRetener(3).Checked = True
					CheckRetener(CartasOrdenadas(5, 2)).Checked = True
				Else
					CheckRetener(1).ForeColor = Color.Red
					CheckRetener(3).ForeColor = Color.Red
					CheckRetener(CartasOrdenadas(5, 2)).ForeColor = Color.Red
					EtqTrio.ForeColor = Color.Red
					EtqNumeroTrio.ForeColor = Color.Red
					Operacion.SubMensajeSonoro("Trio")
				End If
			ElseIf ValorCarta(2) = ValorCarta(5) And ValorCarta(2) <> 15 Then
				If BtnApostar.Enabled = True Then
					CheckRetener(1).Checked = True
					CheckRetener(4).Checked = True
					CheckRetener(CartasOrdenadas(5, 2)).Checked = True
				Else
					CheckRetener(1).ForeColor = Color.Red
					CheckRetener(4).ForeColor = Color.Red
					CheckRetener(CartasOrdenadas(5, 2)).ForeColor = Color.Red
					EtqTrio.ForeColor = Color.Red
					EtqNumeroTrio.ForeColor = Color.Red
					Operacion.SubMensajeSonoro("Trio")
				End If
			ElseIf ValorCarta(3) = ValorCarta(4) And ValorCarta(3) <> 15 Then
				If BtnApostar.Enabled = True Then
					CheckRetener(2).Checked = True
					CheckRetener(3).Checked = True
					CheckRetener(CartasOrdenadas(5, 2)).Checked = True
				Else
					CheckRetener(2).ForeColor = Color.Red
					CheckRetener(3).ForeColor = Color.Red
					CheckRetener(CartasOrdenadas(5, 2)).ForeColor = Color.Red
					EtqTrio.ForeColor = Color.Red
					EtqNumeroTrio.ForeColor = Color.Red
					Operacion.SubMensajeSonoro("Trio")
				End If
			ElseIf ValorCarta(3) = ValorCarta(5) And ValorCarta(3) <> 15 Then
				If BtnApostar.Enabled = True Then
					CheckRetener(2).Checked = True
					CheckRetener(4).Checked = True
					CheckRetener(CartasOrdenadas(5, 2)).Checked = True
				Else
					CheckRetener(2).ForeColor = Color.Red
					CheckRetener(4).ForeColor = Color.Red
					CheckRetener(CartasOrdenadas(5, 2)).ForeColor = Color.Red
					EtqTrio.ForeColor = Color.Red
					EtqNumeroTrio.ForeColor = Color.Red
					Operacion.SubMensajeSonoro("Trio")
				End If
			ElseIf ValorCarta(4) = ValorCarta(5) And ValorCarta(4) <> 15 Then
				If BtnApostar.Enabled = True Then
					CheckRetener(3).Checked = True
					CheckRetener(4).Checked = True
					CheckRetener(CartasOrdenadas(5, 2)).Checked = True
				Else
					CheckRetener(3).ForeColor = Color.Red
					CheckRetener(4).ForeColor = Color.Red
					CheckRetener(CartasOrdenadas(5, 2)).ForeColor = Color.Red
					EtqTrio.ForeColor = Color.Red
					EtqNumeroTrio.ForeColor = Color.Red
					Operacion.SubMensajeSonoro("Trio")
				End If
			ElseIf ValorCarta(1) > 10 And ValorCarta(2) > 10 And ValorCarta(3) > 10 And ValorCarta(4) > 10 And ValorCarta(5) > 10 And CartasOrdenadas(4, 1) <> CartasOrdenadas(5, 1) Then
				' With no natural pair left, all five values above 10 count as Figura; the 15
				' itself passes the > 10 test, so only the four natural values decide it.
				If BtnApostar.Enabled = True Then
					For i As Byte = 0 To 4
						CheckRetener(i).Checked = True
					Next 
				Else
					For i As Byte = 0 To 4
						CheckRetener(i).ForeColor = Color.Red
					Next 
					EtqFigura.ForeColor = Color.Red
					EtqNumeroFigura.ForeColor = Color.Red
					Operacion.SubMensajeSonoro("Figura")
				End If
			Else
				' Fallback: the wild card alone still makes a pair, so only its box, sorted row 5,
				' is held or marked.
				If BtnApostar.Enabled = True Then
					CheckRetener(CartasOrdenadas(5, 2)).Checked = True
				Else
					CheckRetener(CartasOrdenadas(5, 2)).ForeColor = Color.Red
					EtqPareja.ForeColor = Color.Red
					EtqNumeroPareja.ForeColor = Color.Red
					Operacion.SubMensajeSonoro("Par")
				End If
			End If
		'jugadas de 4 o 5
		ElseIf PaloCarta(1) = PaloCarta(2) And PaloCarta(1) = PaloCarta(3) And PaloCarta(1) = PaloCarta(4) And PaloCarta(1) = PaloCarta(5) And CartasOrdenadas(1, 1) = CartasOrdenadas(2, 1) - 1 And CartasOrdenadas(2, 1) = CartasOrdenadas(3, 1) - 1 And CartasOrdenadas(3, 1) = CartasOrdenadas(4, 1) - 1 And CartasOrdenadas(4, 1) = CartasOrdenadas(5, 1) - 1 Then
			' Natural hands, reached when MenuBaraja0 is unchecked or no card has value 15.
			' Straight flush comes first: one suit and every step between sorted rows equal to
			' one, e.g. 3,4,5,6,7 of one suit. Later tests repeat parts of this one, so the ElseIf
			' order is what ranks the hands.
			If BtnApostar.Enabled = True Then
				For i As Byte = 0 To 4
					CheckRetener(i).Checked = True
				Next 
			Else
				For i As Byte = 0 To 4
					CheckRetener(i).ForeColor = Color.Red
				Next 
				EtqEscaleraColor.ForeColor = Color.Red
				EtqNumeroEscaleraColor.ForeColor = Color.Red
				Operacion.SubMensajeSonoro("EscaleraC")
			End If
		ElseIf ValorCarta(1) = ValorCarta(2) And ValorCarta(1) = ValorCarta(3) And ValorCarta(1) = ValorCarta(4) Then
			' Four of a kind on raw positions; the five groups cover every way to leave one card
			' out, and only the four matching boxes are held.
			If BtnApostar.Enabled = True Then
				CheckRetener(0).Checked = True
				CheckRetener(1).Checked = True
				CheckRetener(2).Checked = True
				CheckRetener(3).Checked = True
			Else
				CheckRetener(0).ForeColor = Color.Red
				CheckRetener(1).ForeColor = Color.Red
				CheckRetener(2).ForeColor = Color.Red
				CheckRetener(3).ForeColor = Color.Red
				EtqPoker.ForeColor = Color.Red
				EtqNumeroPoker.ForeColor = Color.Red
				Operacion.SubMensajeSonoro("Poker")
			End If
		ElseIf ValorCarta(1) = ValorCarta(3) And ValorCarta(1) = ValorCarta(4) And ValorCarta(1) = ValorCarta(5) Then
			If BtnApostar.Enabled = True Then
				CheckRetener(0).Checked = True
				CheckRetener(2).Checked = True
				CheckRetener(3).Checked = True
				CheckRetener(4).Checked = True
			Else
				CheckRetener(0).ForeColor = Color.Red
				CheckRetener(2).ForeColor = Color.Red
				CheckRetener(3).ForeColor = Color.Red
				CheckRetener(4).ForeColor = Color.Red
				EtqPoker.ForeColor = Color.Red
				EtqNumeroPoker.ForeColor = Color.Red
				Operacion.SubMensajeSonoro("Poker")
			End If
		ElseIf ValorCarta(1) = ValorCarta(2) And ValorCarta(1) = ValorCarta(4) And ValorCarta(1) = ValorCarta(5) Then
			If BtnApostar.Enabled = True Then
				CheckRetener(0).Checked = True
				CheckRetener(1).Checked = True
				CheckRetener(3).Checked = True
				CheckRetener(4).Checked = True
			Else
				CheckRetener(0).ForeColor = Color.Red
				CheckRetener(1).ForeColor = Color.Red
				CheckRetener(3).ForeColor = Color.Red
				CheckRetener(4).ForeColor = Color.Red
				EtqPoker.ForeColor = Color.Red
				EtqNumeroPoker.ForeColor = Color.Red
				Operacion.SubMensajeSonoro("Poker")
			End If
		ElseIf ValorCarta(1) = ValorCarta(2) And ValorCarta(1) = ValorCarta(3) And ValorCarta(1) = ValorCarta(5) Then
			If BtnApostar.Enabled = True Then
				CheckRetener(0).Checked = True
				CheckRetener(1).Checked = True
				CheckRetener(2).Checked = True
				CheckRetener(4).Checked = True
			Else
				CheckRetener(0).ForeColor = Color.Red
				CheckRetener(1).ForeColor = Color.Red
				CheckRetener(2).ForeColor = Color.Red
				CheckRetener(4).ForeColor = Color.Red
				EtqPoker.ForeColor = Color.Red
				EtqNumeroPoker.ForeColor = Color.Red
				Operacion.SubMensajeSonoro("Poker")
			End If
		ElseIf ValorCarta(2) = ValorCarta(3) And ValorCarta(2) = ValorCarta(4) And ValorCarta(2) = ValorCarta(5) Then
			If BtnApostar.Enabled = True Then
				CheckRetener(1).Checked = True
				CheckRetener(2).Checked = True
				CheckRetener(3).Checked = True
				CheckRetener(4).Checked = True
			Else
				CheckRetener(1).ForeColor = Color.Red
				CheckRetener(2).ForeColor = Color.Red
				CheckRetener(3).ForeColor = Color.Red
				CheckRetener(4).ForeColor = Color.Red
				EtqPoker.ForeColor = Color.Red
				EtqNumeroPoker.ForeColor = Color.Red
				Operacion.SubMensajeSonoro("Poker")
			End If
		ElseIf (CartasOrdenadas(1, 1) = CartasOrdenadas(2, 1) And CartasOrdenadas(1, 1) = CartasOrdenadas(3, 1) And CartasOrdenadas(4, 1) = CartasOrdenadas(5, 1)) Or (CartasOrdenadas(1, 1) = CartasOrdenadas(2, 1) And CartasOrdenadas(3, 1) = CartasOrdenadas(4, 1) And CartasOrdenadas(3, 1) = CartasOrdenadas(5, 1)) Then
			' Full in either sorted layout, three low and two high or two low and three high, e.g.
			' 4,4,4,9,9 or 4,4,9,9,9; it sits before the trio checks, which would also match these
			' hands.
			If BtnApostar.Enabled = True Then
				For i As Byte = 0 To 4
					CheckRetener(i).Checked = True
				Next 
			Else
				For i As Byte = 0 To 4
					CheckRetener(i).ForeColor = Color.Red
				Next 
				EtqFull.ForeColor = Color.Red
				EtqNumeroFull.ForeColor = Color.Red
				Operacion.SubMensajeSonoro("Full")
			End If
		ElseIf PaloCarta(1) = PaloCarta(2) And PaloCarta(1) = PaloCarta(3) And PaloCarta(1) = PaloCarta(4) And PaloCarta(1) = PaloCarta(5) Then
			' Flush: all five suits equal; a suited run has already been taken as the straight
			' flush.
			If BtnApostar.Enabled = True Then
				For i As Byte = 0 To 4
					CheckRetener(i).Checked = True
				Next 
			Else
				For i As Byte = 0 To 4
					CheckRetener(i).ForeColor = Color.Red
				Next 
				EtqColor.ForeColor = Color.Red
				EtqNumeroColor.ForeColor = Color.Red
				Operacion.SubMensajeSonoro("Color")
			End If
		ElseIf CartasOrdenadas(1, 1) = CartasOrdenadas(2, 1) - 1 And CartasOrdenadas(2, 1) = CartasOrdenadas(3, 1) - 1 And CartasOrdenadas(3, 1) = CartasOrdenadas(4, 1) - 1 And CartasOrdenadas(4, 1) = CartasOrdenadas(5, 1) - 1 Then
			' Straight: every sorted step is one, e.g. 6,7,8,9,10; suits are mixed here because
			' both flush tests came first.
			If BtnApostar.Enabled = True Then
				For i As Byte = 0 To 4
					CheckRetener(i).Checked = True
				Next 
			Else
				For i As Byte = 0 To 4
					CheckRetener(i).ForeColor = Color.Red
				Next 
				EtqEscalera.ForeColor = Color.Red
				EtqNumeroEscalera.ForeColor = Color.Red
				Operacion.SubMensajeSonoro("Escalera")
			End If
		ElseIf CartasOrdenadas(1, 1) = CartasOrdenadas(2, 1) And CartasOrdenadas(1, 1) = CartasOrdenadas(3, 1) Then
			' Three of a kind through the three places an equal run of three can sit in sorted
			' order (rows 1-3, 2-4, 3-5). Full and poker are already ruled out, so the other two
			' cards differ and stay unheld.
			If BtnApostar.Enabled = True Then
				CheckRetener(CartasOrdenadas(1, 2)).Checked = True
				CheckRetener(CartasOrdenadas(2, 2)).Checked = True
				CheckRetener(CartasOrdenadas(3, 2)).Checked = True
			Else
				CheckRetener(CartasOrdenadas(1, 2)).ForeColor = Color.Red
				CheckRetener(CartasOrdenadas(2, 2)).ForeColor = Color.Red
				CheckRetener(CartasOrdenadas(3, 2)).ForeColor = Color.Red
				EtqTrio.ForeColor = Color.Red
				EtqNumeroTrio.ForeColor = Color.Red
				Operacion.SubMensajeSonoro("Trio")
			End If
		ElseIf CartasOrdenadas(2, 1) = CartasOrdenadas(3, 1) And CartasOrdenadas(2, 1) = CartasOrdenadas(4, 1) Then
			If BtnApostar.Enabled = True Then
				CheckRetener(CartasOrdenadas(2, 2)).Checked = True
				CheckRetener(CartasOrdenadas(3, 2)).Checked = True
				CheckRetener(CartasOrdenadas(4, 2)).Checked = True
			Else
				CheckRetener(CartasOrdenadas(2, 2)).ForeColor = Color.Red
				CheckRetener(CartasOrdenadas(3, 2)).ForeColor = Color.Red
				CheckRetener(CartasOrdenadas(4, 2)).ForeColor = Color.Red
				EtqTrio.ForeColor = Color.Red
				EtqNumeroTrio.ForeColor = Color.Red
				Operacion.SubMensajeSonoro("Trio")
			End If
		ElseIf CartasOrdenadas(3, 1) = CartasOrdenadas(4, 1) And CartasOrdenadas(3, 1) = CartasOrdenadas(5, 1) Then
			If BtnApostar.Enabled = True Then
				CheckRetener(CartasOrdenadas(3, 2)).Checked = True
				CheckRetener(CartasOrdenadas(4, 2)).Checked = True
				CheckRetener(CartasOrdenadas(5, 2)).Checked = True
			Else
				CheckRetener(CartasOrdenadas(3, 2)).ForeColor = Color.Red
				CheckRetener(CartasOrdenadas(4, 2)).ForeColor = Color.Red
				CheckRetener(CartasOrdenadas(5, 2)).ForeColor = Color.Red
				EtqTrio.ForeColor = Color.Red
				EtqNumeroTrio.ForeColor = Color.Red
				Operacion.SubMensajeSonoro("Trio")
			End If
		ElseIf ValorCarta(1) > 10 And ValorCarta(2) > 10 And ValorCarta(3) > 10 And ValorCarta(4) > 10 And ValorCarta(5) > 10 Then
			' All five values above 10 outranks two pair and pair in this chain: a hand such as
			' two high pairs with a high odd card reaches this test first and is held entirely.
			If BtnApostar.Enabled = True Then
				For i As Byte = 0 To 4
					CheckRetener(i).Checked = True
				Next 
			Else
				For i As Byte = 0 To 4
					CheckRetener(i).ForeColor = Color.Red
				Next 
				EtqFigura.ForeColor = Color.Red
				EtqNumeroFigura.ForeColor = Color.Red
				Operacion.SubMensajeSonoro("Figura")
			End If
		ElseIf CartasOrdenadas(1, 1) = CartasOrdenadas(2, 1) And CartasOrdenadas(3, 1) = CartasOrdenadas(4, 1) Then
			' Two pair through the three sorted layouts: 1-2 with 3-4, 1-2 with 4-5, and 2-3 with
			' 4-5; the odd card sits in row 5, 3 or 1 respectively and is not held. Example:
			' 2,2,6,9,9 matches the second layout.
			If BtnApostar.Enabled = True Then
				CheckRetener(CartasOrdenadas(1, 2)).Checked = True
				CheckRetener(CartasOrdenadas(2, 2)).Checked = True
				CheckRetener(CartasOrdenadas(3, 2)).Checked = True
				CheckRetener(CartasOrdenadas(4, 2)).Checked = True
			Else
				CheckRetener(CartasOrdenadas(1, 2)).ForeColor = Color.Red
				CheckRetener(CartasOrdenadas(2, 2)).ForeColor = Color.Red
				CheckRetener(CartasOrdenadas(3, 2)).ForeColor = Color.Red
				CheckRetener(CartasOrdenadas(4, 2)).ForeColor = Color.Red
				EtqDoblePareja.ForeColor = Color.Red
				EtqNumeroDoblePareja.ForeColor = Color.Red
				Operacion.SubMensajeSonoro("DPar")
			End If
		ElseIf CartasOrdenadas(1, 1) = CartasOrdenadas(2, 1) And CartasOrdenadas(4, 1) = CartasOrdenadas(5, 1) Then
			If BtnApostar.Enabled = True Then
				CheckRetener(CartasOrdenadas(1, 2)).Checked = True
				CheckRetener(CartasOrdenadas(2, 2)).Checked = True
				CheckRetener(CartasOrdenadas(4, 2)).Checked = True
				CheckRetener(CartasOrdenadas(5, 2)).Checked = True
			Else
				CheckRetener(CartasOrdenadas(1, 2)).ForeColor = Color.Red
				CheckRetener(CartasOrdenadas(2, 2)).ForeColor = Color.Red
				CheckRetener(CartasOrdenadas(4, 2)).ForeColor = Color.Red
				CheckRetener(CartasOrdenadas(5, 2)).ForeColor = Color.Red
				EtqDoblePareja.ForeColor = Color.Red
				EtqNumeroDoblePareja.ForeColor = Color.Red
				Operacion.SubMensajeSonoro("DPar")
			End If
		ElseIf CartasOrdenadas(2, 1) = CartasOrdenadas(3, 1) And CartasOrdenadas(4, 1) = CartasOrdenadas(5, 1) Then
			If BtnApostar.Enabled = True Then
				CheckRetener(CartasOrdenadas(2, 2)).Checked = True
				CheckRetener(CartasOrdenadas(3, 2)).Checked = True
				CheckRetener(CartasOrdenadas(4, 2)).Checked = True
				CheckRetener(CartasOrdenadas(5, 2)).Checked = True
			Else
				CheckRetener(CartasOrdenadas(2, 2)).ForeColor = Color.Red
				CheckRetener(CartasOrdenadas(3, 2)).ForeColor = Color.Red
				CheckRetener(CartasOrdenadas(4, 2)).ForeColor = Color.Red
				CheckRetener(CartasOrdenadas(5, 2)).ForeColor = Color.Red
				EtqDoblePareja.ForeColor = Color.Red
				EtqNumeroDoblePareja.ForeColor = Color.Red
				Operacion.SubMensajeSonoro("DPar")
			End If
			
		ElseIf ValorCarta(1) = ValorCarta(2) Then
			' One pair on raw positions; the ten checks run from 1-2 through 4-5, and only the two
			' boxes of the first matching pair are held.
			If BtnApostar.Enabled = True Then
				CheckRetener(0).Checked = True
				CheckRetener(1).Checked = True
			Else
				CheckRetener(0).ForeColor = Color.Red
				CheckRetener(1).ForeColor = Color.Red
				EtqPareja.ForeColor = Color.Red
				EtqNumeroPareja.ForeColor = Color.Red
				Operacion.SubMensajeSonoro("Par")
			End If
		ElseIf ValorCarta(1) = ValorCarta(3) Then
			If BtnApostar.Enabled = True Then
				CheckRetener(0).Checked = True
				CheckRetener(2).Checked = True
			Else
				CheckRetener(0).ForeColor = Color.Red
				CheckRetener(2).ForeColor = Color.Red
				EtqPareja.ForeColor = Color.Red
				EtqNumeroPareja.ForeColor = Color.Red
				Operacion.SubMensajeSonoro("Par")
			End If
		ElseIf ValorCarta(1) = ValorCarta(4) Then
			If BtnApostar.Enabled = True Then
				CheckRetener(0).Checked = True
				CheckRetener(3).Checked = True
			Else
				CheckRetener(0).ForeColor = Color.Red
				CheckRetener(3).ForeColor = Color.Red
				EtqPareja.ForeColor = Color.Red
				EtqNumeroPareja.ForeColor = Color.Red
				Operacion.SubMensajeSonoro("Par")
			End If
		ElseIf ValorCarta(1) = ValorCarta(5) Then
			If BtnApostar.Enabled = True Then
				CheckRetener(0).Checked = True
				CheckRetener(4).Checked = True
			Else
				CheckRetener(0).ForeColor = Color.Red
				CheckRetener(4).ForeColor = Color.Red
				EtqPareja.ForeColor = Color.Red
				EtqNumeroPareja.ForeColor = Color.Red
				Operacion.SubMensajeSonoro("Par")
			End If
		ElseIf ValorCarta(2) = ValorCarta(3) Then
			If BtnApostar.Enabled = True Then
				CheckRetener(1).Checked = True
				CheckRetener(2).Checked = True
			Else
				CheckRetener(1).ForeColor = Color.Red
				CheckRetener(2).ForeColor = Color.Red
				EtqPareja.ForeColor = Color.Red
				EtqNumeroPareja.ForeColor = Color.Red
				Operacion.SubMensajeSonoro("Par")
			End If
		ElseIf ValorCarta(2) = ValorCarta(4) Then
			If BtnApostar.Enabled = True Then
				CheckRetener(1).Checked = True
				CheckRetener(3).Checked = True
			Else
				CheckRetener(1).ForeColor = Color.Red
				CheckRetener(3).ForeColor = Color.Red
				EtqPareja.ForeColor = Color.Red
				EtqNumeroPareja.ForeColor = Color.Red
				Operacion.SubMensajeSonoro("Par")
			End If
		ElseIf ValorCarta(2) = ValorCarta(5) Then
			If BtnApostar.Enabled = True Then
				CheckRetener(1).Checked = True
				CheckRetener(4).Checked = True
			Else
				CheckRetener(1).ForeColor = Color.Red
				CheckRetener(4).ForeColor = Color.Red
				EtqPareja.ForeColor = Color.Red
				EtqNumeroPareja.ForeColor = Color.Red
				Operacion.SubMensajeSonoro("Par")
			End If
		ElseIf ValorCarta(3) = ValorCarta(4) Then
			If BtnApostar.Enabled = True Then
				CheckRetener(2).Checked = True
				CheckRetener(3).Checked = True
			Else
				CheckRetener(2).ForeColor = Color.Red
				CheckRetener(3).ForeColor = Color.Red
				EtqPareja.ForeColor = Color.Red
				EtqNumeroPareja.ForeColor = Color.Red
				Operacion.SubMensajeSonoro("Par")
			End If
		ElseIf ValorCarta(3) = ValorCarta(5) Then
			If BtnApostar.Enabled = True Then
				CheckRetener(2).Checked = True
				CheckRetener(4).Checked = True
			Else
				CheckRetener(2).ForeColor = Color.Red
				CheckRetener(4).ForeColor = Color.Red
				EtqPareja.ForeColor = Color.Red
				EtqNumeroPareja.ForeColor = Color.Red
				Operacion.SubMensajeSonoro("Par")
			End If
		ElseIf ValorCarta(4) = ValorCarta(5) Then
			If BtnApostar.Enabled = True Then
				CheckRetener(3).Checked = True
				CheckRetener(4).Checked = True
			Else
				CheckRetener(3).ForeColor = Color.Red
				CheckRetener(4).ForeColor = Color.Red
				EtqPareja.ForeColor = Color.Red
				EtqNumeroPareja.ForeColor = Color.Red
				Operacion.SubMensajeSonoro("Par")
			End If
		ElseIf CartasOrdenadas(1, 1) = CartasOrdenadas(2, 1) - 1 And CartasOrdenadas(2, 1) = CartasOrdenadas(3, 1) - 1 And CartasOrdenadas(3, 1) = CartasOrdenadas(4, 1) - 1 Then 'Diagonales
			' Four values in a row with no pair: rows 1-4 rising by one, e.g. 3,4,5,6,11. Only the
			' pre-bet phase acts, holding those four; after the bet no colour, label or sound is
			' set.
			If BtnApostar.Enabled = True Then
				CheckRetener(CartasOrdenadas(1, 2)).Checked = True
				CheckRetener(CartasOrdenadas(2, 2)).Checked = True
				CheckRetener(CartasOrdenadas(3, 2)).Checked = True
				CheckRetener(CartasOrdenadas(4, 2)).Checked = True
			End If
		ElseIf CartasOrdenadas(2, 1) = CartasOrdenadas(3, 1) - 1 And CartasOrdenadas(3, 1) = CartasOrdenadas(4, 1) - 1 And CartasOrdenadas(4, 1) = CartasOrdenadas(5, 1) - 1 Then 'Diagonales
			' The same four-card run on rows 2-5, e.g. 2,7,8,9,10, tried only when rows 1-4 do not
			' form one.
			If BtnApostar.Enabled = True Then
				CheckRetener(CartasOrdenadas(2, 2)).Checked = True
				CheckRetener(CartasOrdenadas(3, 2)).Checked = True
				CheckRetener(CartasOrdenadas(4, 2)).Checked = True
				CheckRetener(CartasOrdenadas(5, 2)).Checked = True
				
			End If
		End If
		' Undoes both shifts from the start so CartasOrdenadas again holds the positions and
		' values SubOrdenar produced; this runs after every branch, including when no hand
		' matched.
		CartasOrdenadas(1, 2) = CartasOrdenadas(1, 2) + 1
		CartasOrdenadas(2, 2) = CartasOrdenadas(2, 2) + 1
		CartasOrdenadas(3, 2) = CartasOrdenadas(3, 2) + 1
		CartasOrdenadas(4, 2) = CartasOrdenadas(4, 2) + 1
		CartasOrdenadas(5, 2) = CartasOrdenadas(5, 2) + 1
		CartasOrdenadas(1, 1) = CartasOrdenadas(1, 1) + 1
		CartasOrdenadas(2, 1) = CartasOrdenadas(2, 1) + 1
		CartasOrdenadas(3, 1) = CartasOrdenadas(3, 1) + 1
		CartasOrdenadas(4, 1) = CartasOrdenadas(4, 1) + 1
		CartasOrdenadas(5, 1) = CartasOrdenadas(5, 1) + 1
	End Sub
#End Region
End Class
