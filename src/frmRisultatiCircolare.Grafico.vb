' Draws the slope section of the results form to scale, and lets the user step through its
' vertices and reshape the section with the mouse. The vertex data live in ModuloMain arrays
' indexed 1 to n. The form-level cont holds the selected vertex, and ModificaDisegno marks a drag:
' MouseDown starts it, MouseMove applies it, and MouseUp ends it by recomputing the per-segment
' thicknesses. Handlers that change the selection call salva before changing cont and lettura
' after, then refresh the picture so Paint redraws it. Dragging or stepping clears
' ModuloMain.FaseCalcoloOK and disables the results and save buttons.
Option Strict Off
Option Explicit On
Partial Friend Class frmRisultatiCircolare
	Inherits System.Windows.Forms.Form
	
	Private Sub frmRisultatiCircolare_Activated(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Me.Activated

		' Runs on the first activation, when the form opens; coming back to the form later keeps
		' its results and the chosen vertex.
		Static aperta As Boolean
		If aperta Then Exit Sub
		aperta = True

		' Clearing FaseCalcoloOK and disabling both buttons is the same reset that the drag and
		' step handlers perform after an edit.
		ModuloMain.FaseCalcoloOK = False
		cmdVisualizzaRisultati.Enabled = False 
		cmdSalva.Enabled = False
		
		flagPendio = 0
		flagFalda = 0
		
		' The drawing area is the MX by MZ box plus a margin of MX/50 and MZ/50 on each side. For
		' MX = 5000 that gives Xmin = -100 and Xmax = 5100, so dimX = 5200.
		Xmin = -ModuloMain.MX / 50
		Xmax = ModuloMain.MX + ModuloMain.MX / 50
		Zmin = -ModuloMain.MZ / 50
		Zmax = ModuloMain.MZ + ModuloMain.MZ / 50
		
		dimX = Xmax - Xmin
		dimZ = Zmax - Zmin
		
		' UltimoStrato ends as the highest layer index with psp > 0, e.g. psp = 1,1,1,0,0,0 gives
		' 3. Layers with psp = 0 have their option disabled, so they cannot be chosen for
		' dragging.
		For i = 1 To strati
			If ModuloMain.psp(i) > 0 Then ModuloMain.UltimoStrato = i
			If ModuloMain.psp(i) = 0 Then optStrato(i).Enabled = False
		Next i
		
		RicercaRaggio()
		
		' The view starts at the first vertex.
		cont = 1
		lettura()
		
	End Sub
	
	
	Private Sub frmRisultatiCircolare_Resize(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Me.Resize
		
		' Keeps the picture 300 pixels narrower and 50 pixels shorter than the form. Refresh then
		' triggers Paint, which recomputes the scale for the new size.
		Grafico.Height = Me.Height - 50
		Grafico.Width = Me.Width - 300
		
		Grafico.Refresh()
		
	End Sub
	
	
	Private Sub cmdHelpPonderali_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdHelpPonderali.Click
		frmHelpPonderali.ShowDialog()
	End Sub


	Private Sub cmdHelpCarico_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdHelpCarico.Click
		frmHelpCarico.ShowDialog()
	End Sub


	Private Sub cmdChiudi_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdChiudi.Click
		Me.Close()
	End Sub

	
	Private Sub Grafico_MouseDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles Grafico.MouseDown
		
		Dim XB As Single
		Dim xclick As Single

		
		' Inverts the Paint transform. When the picture is relatively wider than the model, the
		' scale is Height / dimZ, so one pixel is dimZ / Height model units; subtracting MX/50
		' removes the left margin. E.g. Height 520 and dimZ 5200 give 10 units per pixel, so pixel
		' 200 maps to 2000 - MX/50.
		If Grafico.Width / Grafico.Height > dimX / dimZ Then
			xclick = (eventArgs.X * dimZ / Grafico.Height) - ModuloMain.MX / 50
		Else 
			xclick = (eventArgs.X * dimX / Grafico.Width) - ModuloMain.MX / 50
		End If
		
		' A drag starts only if the slope, water table or some layer option is checked; otherwise
		' the click only selects a vertex.
		If optPendio.Checked = True Or optFalda.Checked = True Then ModificaDisegno = True
		For i = 1 To strati
			If optStrato(i).Checked = True Then ModificaDisegno = True
		Next 
		' The fields typed for the current vertex are saved before another is picked.
		salva()
		' The nearest-vertex search uses X only. XB starts at MX, so only a vertex closer than MX
		' can be chosen, and the strict test keeps the lower index on ties. If no vertex
		' qualifies, cont is left unchanged.
		XB = ModuloMain.MX
		For i = 1 To ModuloMain.n
			If System.Math.Abs(ModuloMain.X(i) - Int(xclick)) < XB Then
				XB = System.Math.Abs(ModuloMain.X(i) - Int(xclick))
				cont = i
			End If
		Next 
		
		
		lettura()
		
		
		Grafico.Refresh()
		
	End Sub
	
	
	Private Sub Grafico_MouseMove(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles Grafico.MouseMove
		
		Dim XB As Single
		Dim xclick, zclick As Single
		
		
		' Uses the same pixel-to-model mapping as MouseDown, applied to Y with the top margin
		' MZ/50.
		If Grafico.Width / Grafico.Height > dimX / dimZ Then
			xclick = (eventArgs.X * dimZ / Grafico.Height) - ModuloMain.MX / 50
			zclick = (eventArgs.Y * dimZ / Grafico.Height) - ModuloMain.MZ / 50
		Else 
			xclick = (eventArgs.X * dimX / Grafico.Width) - ModuloMain.MX / 50
			zclick = (eventArgs.Y * dimX / Grafico.Width) - ModuloMain.MZ / 50
		End If
		
		
	
		' During a drag the nearest vertex is reselected on every move, so sweeping the pointer
		' across the picture reshapes each vertex it passes over.
		If ModificaDisegno = True Then
			
			XB = ModuloMain.MX
			For i = 1 To ModuloMain.n
				If System.Math.Abs(ModuloMain.X(i) - Int(xclick)) < XB Then
					XB = System.Math.Abs(ModuloMain.X(i) - Int(xclick))
					cont = i
				End If
			Next 
			
			
			''''''' SPESSORI
			If optPendio.Checked = True Then
				' Z grows downwards in the drawing, so capping za at zb keeps za on or above zb.
				ModuloMain.za(cont) = Int(zclick)
				txtZa.Text = CStr(Int(zclick))
				If ModuloMain.za(cont) > ModuloMain.zb(cont) Then ModuloMain.za(cont) = ModuloMain.zb(cont)
			End If
			
			If optFalda.Checked = True Then
				' The water-table level zu is stored as dragged, with no clamp.
				ModuloMain.zu(cont) = Int(zclick)
				txtZu.Text = CStr(Int(zclick))
			End If
			
			''''''' RIMODELLAZIONE SUPERFICI STRATI
			If optStrato(1).Checked = True Then
				' Each layer boundary is clamped in order: not above the boundary before it (za
				' for layer 1), then not below the next boundary when that one is set (> 0). E.g.
				' with za = 100 and zs2 = 600, dragging to 800 gives zs1 = 600.
				ModuloMain.zs1(cont) = Int(zclick)
				If ModuloMain.zs1(cont) < ModuloMain.za(cont) Then ModuloMain.zs1(cont) = ModuloMain.za(cont)
				If ModuloMain.zs1(cont) > ModuloMain.zs2(cont) And ModuloMain.zs2(cont) > 0 Then ModuloMain.zs1(cont) = ModuloMain.zs2(cont)
				If ModuloMain.UltimoStrato = 1 Then
					If ModuloMain.zs1(cont) < ModuloMain.zb(cont) Then ModuloMain.zs1(cont) = ModuloMain.zb(cont)
				End If
			End If
			
			
			If optStrato(2).Checked = True Then
				ModuloMain.zs2(cont) = Int(zclick)
				If ModuloMain.zs2(cont) <= ModuloMain.zs1(cont) Then ModuloMain.zs2(cont) = ModuloMain.zs1(cont)
				If ModuloMain.zs2(cont) > ModuloMain.zs3(cont) And ModuloMain.zs3(cont) > 0 Then ModuloMain.zs2(cont) = ModuloMain.zs3(cont)
				' The zb floor is applied last, so for the last layer it overrides the earlier
				' bounds and keeps the boundary on or below zb.
				If ModuloMain.UltimoStrato = 2 Then
					If ModuloMain.zs2(cont) < ModuloMain.zb(cont) Then ModuloMain.zs2(cont) = ModuloMain.zb(cont)
				End If
			End If
			
			If optStrato(3).Checked = True Then
				ModuloMain.zs3(cont) = Int(zclick)
				If ModuloMain.zs3(cont) <= ModuloMain.zs2(cont) Then ModuloMain.zs3(cont) = ModuloMain.zs2(cont)
				If ModuloMain.zs3(cont) > ModuloMain.zs4(cont) And ModuloMain.zs4(cont) > 0 Then ModuloMain.zs3(cont) = ModuloMain.zs4(cont)
				If ModuloMain.UltimoStrato = 3 Then
					If ModuloMain.zs3(cont) < ModuloMain.zb(cont) Then ModuloMain.zs3(cont) = ModuloMain.zb(cont)
				End If
			End If
			
			If optStrato(4).Checked = True Then
				ModuloMain.zs4(cont) = Int(zclick)
				If ModuloMain.zs4(cont) <= ModuloMain.zs3(cont) Then ModuloMain.zs4(cont) = ModuloMain.zs3(cont)
				If ModuloMain.zs4(cont) > ModuloMain.zs5(cont) And ModuloMain.zs5(cont) > 0 Then ModuloMain.zs4(cont) = ModuloMain.zs5(cont)
				If ModuloMain.UltimoStrato = 4 Then
					If ModuloMain.zs4(cont) < ModuloMain.zb(cont) Then ModuloMain.zs4(cont) = ModuloMain.zb(cont)
				End If
			End If
			
			If optStrato(5).Checked = True Then
				ModuloMain.zs5(cont) = Int(zclick)
				If ModuloMain.zs5(cont) <= ModuloMain.zs4(cont) Then ModuloMain.zs5(cont) = ModuloMain.zs4(cont)
				If ModuloMain.zs5(cont) > ModuloMain.zs6(cont) And ModuloMain.zs6(cont) > 0 Then ModuloMain.zs5(cont) = ModuloMain.zs6(cont)
				If ModuloMain.UltimoStrato = 5 Then
					If ModuloMain.zs5(cont) < ModuloMain.zb(cont) Then ModuloMain.zs5(cont) = ModuloMain.zb(cont)
				End If
			End If
			
			' Layer 6 has no next boundary, so only the lower bound and the zb floor apply.
			If optStrato(6).Checked = True Then
				ModuloMain.zs6(cont) = Int(zclick)
				If ModuloMain.zs6(cont) <= ModuloMain.zs5(cont) Then ModuloMain.zs6(cont) = ModuloMain.zs5(cont)
				If ModuloMain.UltimoStrato = 6 Then
					If ModuloMain.zs6(cont) < ModuloMain.zb(cont) Then ModuloMain.zs6(cont) = ModuloMain.zb(cont)
				End If
			End If
			
			
			lettura()
			
			
			Grafico.Refresh()
			' Every drag step invalidates any computed results.
			ModuloMain.FaseCalcoloOK = False
			cmdVisualizzaRisultati.Enabled = False
			cmdSalva.Enabled = False
			
		End If
		
		' Shows the pointer's model coordinates, truncated by Int, whether or not a drag is
		' active.
		ToolTip1.SetToolTip(Grafico, "x =" & CStr(Int(xclick)) & "   z =" & CStr(Int(zclick)))
		
	End Sub
	
	
	Private Sub Grafico_MouseUp(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles Grafico.MouseUp
		
		If ModificaDisegno = True Then
			' For each segment i, between vertices i and i+1, the values are averages of the two
			' end points. With zb = 1000 and 1200 and za = 200 and 400, hm = (800 + 800) / 2 =
			' 800. u averages zb - zu and is capped at hm; hw is floored at 0 when zu lies below
			' za.
			For i = 1 To ModuloMain.n - 1
				hm(i) = (ModuloMain.zb(i + 1) + ModuloMain.zb(i) - ModuloMain.za(i + 1) - ModuloMain.za(i)) / 2
				u(i) = (ModuloMain.zb(i + 1) + ModuloMain.zb(i) - ModuloMain.zu(i + 1) - ModuloMain.zu(i)) / 2
				If u(i) > hm(i) Then u(i) = hm(i)
				hw(i) = (ModuloMain.za(i + 1) + ModuloMain.za(i) - ModuloMain.zu(i + 1) - ModuloMain.zu(i)) / 2 'Spessore medio falda
				If hw(i) < 0 Then hw(i) = 0
			Next i
		End If
		
		lettura()
		
		
		Grafico.Refresh()
		' Clearing the flag ends the drag, so later mouse moves only update the tooltip.
		ModificaDisegno = False
		
	End Sub
	
	
	Private Sub Grafico_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles Grafico.Paint

		' Any drawing error shows a message box with the error number and description instead of
		' propagating.
		On Error GoTo L0
		
		Dim Dim_Foglio As Single
		Dim br As Graphics = e.Graphics
		Dim fontTesto, fontGrigliaInterna, fontIndici As Font
		Dim myPenGrigliaInterna, myPenAlfa, myPenPt, myPenPc, myPenNero As Pen
		Dim myBrushNeroTesto As SolidBrush
		Dim myBrushTestoFalda As SolidBrush
		
		Dim measure As SizeF
		
		Dim da As Single


		' Picks the smaller of the two fits, so the whole model plus margins fits at one uniform
		' scale. The mouse handlers use the same test to invert it.
		If Grafico.Width / Grafico.Height > dimX / dimZ Then
			Dim_Foglio = Grafico.Height / dimZ
		Else
			Dim_Foglio = Grafico.Width / dimX
		End If

		' The translation is prepended after the scale, so it shifts in model units. Model point
		' (x, z) lands at pixel ((x + MX/50) * s, (z + MZ/50) * s), which is the mapping the mouse
		' handlers invert.
		br.ScaleTransform(Dim_Foglio, Dim_Foglio)
		br.TranslateTransform(ModuloMain.MX / 50, ModuloMain.MZ / 50)

		myPenGrigliaInterna = New Pen(Color.LightGray, 1)
		myPenAlfa = New Pen(Color.RoyalBlue, 1)
		myPenPt = New Pen(Color.Red, 1)
		myPenPc = New Pen(Color.MediumSeaGreen, 1)
		myPenNero = New Pen(Color.Black, 1)

		' Font sizes are divided by the scale, so after the transform the text keeps about the
		' same screen size at any zoom.
		fontTesto = New Font("Arial", 10 / Dim_Foglio)
		fontGrigliaInterna = New Font("Arial", 8 / Dim_Foglio)
		fontIndici = New Font("Arial", 8 / Dim_Foglio)
		myBrushNeroTesto = New SolidBrush(Color.Black)
		myBrushTestoFalda = New SolidBrush(Color.Blue)
		measure = New SizeF

		'ridisegna box
		br.DrawRectangle(System.Drawing.Pens.Black, 0, 0, ModuloMain.MX, ModuloMain.MZ)


		'   griglia 200x200-100x100
		If ModuloMain.MX >= 5000 Or ModuloMain.MZ >= 5000 Then
			' A 200-unit grid is used when either box side reaches 5000. Labels are measured first
			' so they can be aligned to the right or bottom edge of the box.
			For da = 200 To ModuloMain.MZ - 200 Step 200
				br.DrawLine(myPenGrigliaInterna, 0, da, ModuloMain.MX, da)
			Next 
			For da = 200 To ModuloMain.MX - 200 Step 200
				br.DrawLine(myPenGrigliaInterna, da, 0, da, ModuloMain.MZ)
			Next 
			measure = br.MeasureString("box X " & CStr(ModuloMain.MX), fontGrigliaInterna)
			br.DrawString("box X " & CStr(ModuloMain.MX), fontGrigliaInterna, myBrushNeroTesto, ModuloMain.MX - measure.Width, 0)
			measure = br.MeasureString("box Z " & CStr(ModuloMain.MZ) & "  ", fontGrigliaInterna)
			br.DrawString("box Z " & CStr(ModuloMain.MZ) & "  ", fontGrigliaInterna, myBrushNeroTesto, 0, ModuloMain.MZ - measure.Height)
			measure = br.MeasureString("Griglia 200x200 / Valori: ag=" & CStr(ModuloMain.ag) & "g - Kh=" & CStr(ModuloMain.Kh) & "g ", fontGrigliaInterna)
			br.DrawString("Griglia 200x200 / Valori: ag=" & CStr(ModuloMain.ag) & "g - Kh=" & CStr(ModuloMain.Kh) & "g ", fontGrigliaInterna, myBrushNeroTesto, ModuloMain.MX - measure.Width, ModuloMain.MZ - measure.Height)
		End If

		' A 100-unit grid is drawn when both box sides are under 5000.
		If ModuloMain.MX < 5000 And ModuloMain.MZ < 5000 Then
			For da = 100 To ModuloMain.MZ - 100 Step 100
				br.DrawLine(myPenGrigliaInterna, 0, da, ModuloMain.MX, da)
			Next 
			For da = 100 To ModuloMain.MX - 100 Step 100
				br.DrawLine(myPenGrigliaInterna, da, 0, da, ModuloMain.MZ)
			Next 
			measure = br.MeasureString("box X " & CStr(ModuloMain.MX), fontGrigliaInterna)
			br.DrawString("box X " & CStr(ModuloMain.MX), fontGrigliaInterna, myBrushNeroTesto, ModuloMain.MX - measure.Width, 0)
			measure = br.MeasureString("box Z " & CStr(ModuloMain.MZ) & "  ", fontGrigliaInterna)
			br.DrawString("box Z " & CStr(ModuloMain.MZ) & "  ", fontGrigliaInterna, myBrushNeroTesto, 0, ModuloMain.MZ - measure.Height)
			measure = br.MeasureString("Griglia 100x100 / Valori: ag=" & CStr(ModuloMain.ag) & "g - Kh=" & CStr(ModuloMain.Kh) & "g ", fontGrigliaInterna)
			br.DrawString("Griglia 100x100 / Valori: ag=" & CStr(ModuloMain.ag) & "g - Kh=" & CStr(ModuloMain.Kh) & "g ", fontGrigliaInterna, myBrushNeroTesto, ModuloMain.MX - measure.Width, ModuloMain.MZ - measure.Height)
		End If

		' Layer numbers sit at the left edge, halfway between the layer's top and bottom
		' boundaries at vertex 1; layer 1 starts at z = 0.
		If ModuloMain.psp(1) > 0 Then
			br.DrawString(" 1", fontTesto, myBrushNeroTesto, 0, ModuloMain.zs1(1) / 2)
		End If
		If ModuloMain.psp(2) > 0 Then
			br.DrawString(" 2", fontTesto, myBrushNeroTesto, 0, (ModuloMain.zs2(1) + ModuloMain.zs1(1)) / 2)
		End If
		If ModuloMain.psp(3) > 0 Then
			br.DrawString(" 3", fontTesto, myBrushNeroTesto, 0, (ModuloMain.zs3(1) + ModuloMain.zs2(1)) / 2)
		End If
		If ModuloMain.psp(4) > 0 Then
			br.DrawString(" 4", fontTesto, myBrushNeroTesto, 0, (ModuloMain.zs4(1) + ModuloMain.zs3(1)) / 2)
		End If
		If ModuloMain.psp(5) > 0 Then
			br.DrawString(" 5", fontTesto, myBrushNeroTesto, 0, (ModuloMain.zs5(1) + ModuloMain.zs4(1)) / 2)
		End If
		If ModuloMain.psp(6) > 0 Then
			br.DrawString(" 6", fontTesto, myBrushNeroTesto, 0, (ModuloMain.zs6(1) + ModuloMain.zs5(1)) / 2)
		End If

		' The water-table label is drawn only when zu at vertex 1 lies inside the box.
		If ModuloMain.zu(1) < ModuloMain.MZ Then
			br.DrawString(" Falda", fontGrigliaInterna, myBrushTestoFalda, 0, ModuloMain.zu(1))
		End If


		For j = 1 To ModuloMain.n
			' Each vertex gets a vertical line from za down to zb.
			br.DrawLine(System.Drawing.Pens.Black, ModuloMain.X(j), ModuloMain.za(j), ModuloMain.X(j), ModuloMain.zb(j))
		Next 
		For j = 1 To ModuloMain.n - 1
			' zs1 is drawn for every segment; the other boundaries are drawn only for layers with
			' psp > 0.
			br.DrawLine(System.Drawing.Pens.Black, ModuloMain.X(j), ModuloMain.zs1(j), ModuloMain.X(j + 1), ModuloMain.zs1(j + 1))
			If ModuloMain.psp(2) > 0 Then br.DrawLine(System.Drawing.Pens.Black, ModuloMain.X(j), ModuloMain.zs2(j), ModuloMain.X(j + 1), ModuloMain.zs2(j + 1))
			If ModuloMain.psp(3) > 0 Then br.DrawLine(System.Drawing.Pens.Black, ModuloMain.X(j), ModuloMain.zs3(j), ModuloMain.X(j + 1), ModuloMain.zs3(j + 1))
			If ModuloMain.psp(4) > 0 Then br.DrawLine(System.Drawing.Pens.Black, ModuloMain.X(j), ModuloMain.zs4(j), ModuloMain.X(j + 1), ModuloMain.zs4(j + 1))
			If ModuloMain.psp(5) > 0 Then br.DrawLine(System.Drawing.Pens.Black, ModuloMain.X(j), ModuloMain.zs5(j), ModuloMain.X(j + 1), ModuloMain.zs5(j + 1))
			If ModuloMain.psp(6) > 0 Then br.DrawLine(System.Drawing.Pens.Black, ModuloMain.X(j), ModuloMain.zs6(j), ModuloMain.X(j + 1), ModuloMain.zs6(j + 1))

			' Where qq is positive, the segment gets a 50-unit brown band just above za.
			If ModuloMain.qq(j) > 0 Then br.FillRectangle(Brushes.Brown, ModuloMain.X(j), ModuloMain.za(j) - 50, ModuloMain.X(j + 1) - ModuloMain.X(j), 50)

			' The lines for zu (blue), zb (red) and za (green) are drawn after the layer
			' boundaries, so they appear on top.
			br.DrawLine(myPenAlfa, ModuloMain.X(j), ModuloMain.zu(j), ModuloMain.X(j + 1), ModuloMain.zu(j + 1))
			br.DrawLine(myPenPt, ModuloMain.X(j), ModuloMain.zb(j), ModuloMain.X(j + 1), ModuloMain.zb(j + 1))
			br.DrawLine(myPenPc, ModuloMain.X(j), ModuloMain.za(j), ModuloMain.X(j + 1), ModuloMain.za(j + 1))
		Next 

		' The selected segment, from vertex cont to cont+1, is outlined in magenta with both
		' indices. The last vertex has no segment after it, so it gets a single black line
		' instead.
		If cont < ModuloMain.n Then
			br.DrawLine(System.Drawing.Pens.Magenta, ModuloMain.X(cont), ModuloMain.za(cont), ModuloMain.X(cont), ModuloMain.zb(cont))
			br.DrawLine(System.Drawing.Pens.Magenta, ModuloMain.X(cont + 1), ModuloMain.za(cont + 1), ModuloMain.X(cont + 1), ModuloMain.zb(cont + 1))
			br.DrawString(CStr(cont), fontIndici, myBrushNeroTesto, ModuloMain.X(cont), ModuloMain.zb(cont))
			br.DrawString(CStr(cont + 1), fontIndici, myBrushNeroTesto, ModuloMain.X(cont + 1), ModuloMain.zb(cont + 1))
		End If

		If cont = ModuloMain.n Then
			br.DrawLine(myPenNero, ModuloMain.X(cont), ModuloMain.za(cont), ModuloMain.X(cont), ModuloMain.zb(cont))
			br.DrawString(CStr(cont), fontIndici, myBrushNeroTesto, ModuloMain.X(cont), ModuloMain.zb(cont))

		End If

		' Only the pens, fonts and brushes created in this handler are disposed; the stock Pens
		' and Brushes are shared and stay alive.
		myPenAlfa.Dispose()
		myPenPt.Dispose()
		myPenPc.Dispose()
		myPenGrigliaInterna.Dispose()
		myPenNero.Dispose()
		fontTesto.Dispose()
		fontGrigliaInterna.Dispose()
		fontIndici.Dispose()
		myBrushNeroTesto.Dispose()
		myBrushTestoFalda.Dispose()

		' Leaves before the error label, so normal flow never shows the message box.
		Exit Sub

L0:
		MsgBox("Errore N." & Str(Err.Number) & " Descrizione: " & Err.Description & ".", MsgBoxStyle.Critical, "PEFS")
	End Sub

	
	''' <summary>
	''' Stores the current vertex, then steps forward with a clamp at n, so pressing at the last
	''' vertex re-reads vertex n. Afterwards it runs RicalcolaConci and invalidates the results.
	''' </summary>
	Private Sub avanti_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles avanti.Click
		salva()
		cont = cont + 1
		If cont > ModuloMain.n Then cont = ModuloMain.n
		lettura()
		
		Grafico.Refresh()
		RicalcolaConci()
		ModuloMain.FaseCalcoloOK = False
		cmdVisualizzaRisultati.Enabled = False
		cmdSalva.Enabled = False
	End Sub


	''' <summary>
	''' Mirror of avanti, stepping back with a clamp at vertex 1.
	''' </summary>
	Private Sub indietro_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles indietro.Click
		salva()
		cont = cont - 1
		If cont < 1 Then cont = 1
		lettura()
		
		Grafico.Refresh()
		RicalcolaConci()
		ModuloMain.FaseCalcoloOK = False
		cmdVisualizzaRisultati.Enabled = False
		cmdSalva.Enabled = False
	End Sub


End Class
