''' <summary>
''' Steps a user takes through the program's forms, shared by the tests: each drives the real
''' form as a user would (typing into fields, leaving them, pressing buttons).
''' </summary>
Public Module Flow

    ''' <summary>
    ''' The program's folder, where it writes its report pages; the tests save their files here too,
    ''' as the file dialogs then open here: Mono's lists a crowded folder such as /tmp in a view too
    ''' wide for the X server.
    ''' </summary>
    Public ReadOnly Folder As String = AppDomain.CurrentDomain.BaseDirectory

    Public Function Page(ByVal name As String) As String
        Return File.ReadAllText(Path.Combine(Folder, name & ".rtf"))
    End Function

    ''' <summary>File > Nuovo, answering No if the program asks to save the old project.</summary>
    Public Sub NewProject()
        Ui.Clear()
        Ui.Run(Sub() Ui.Forms.frmMDI.ChiudiFinestre.PerformClick())
        For Each name In {"primapagina", "sezione01", "sezione02", "sezione03", "sezione04", "sezione05"}
            File.Delete(Path.Combine(Folder, name & ".rtf"))
        Next
        Dim asks = Ui.Run(Function() PEFS2018.n > 0 OrElse PEFS2018.datiGenerali.Any(Function(d) d <> ""))
        If asks Then Ui.Expect(Ui.Press(DialogResult.No))
        Ui.Run(Sub() Ui.Forms.frmMDI.NuovoToolStripMenuItem.PerformClick())
        Ui.Clear()
    End Sub

    ''' <summary>Progetto > Dati principali: fills the form and presses OK.</summary>
    Public Sub MainData(ByVal superficie As Integer, ByVal metodo As Integer, Optional ByVal ag As String = "0,25")
        Ui.Run(Sub()
                   Ui.Forms.frmMDI.DatiPrincipaliToolStripMenuItem.PerformClick()
                   With Ui.Forms.frmDatiPrincipali
                       .txtDescrizione.Text = "esempio"
                       .txtZonaSismica.Text = "2"
                       .cboCategoria.Text = "B"
                       .txtAg.Text = ag
                       .txtFo.Text = "2,5"
                       .txtS.Text = "1,2"
                       .txtSt.Text = "1"
                       .txtCc.Text = "0,38"
                       .txtGamm.Text = "1"
                       .txtGammr.Text = "1,1"
                       .cboMetodo.SelectedIndex = metodo - 1
                       .optCircolare.Checked = (superficie = 1)
                       .optQualsiasi.Checked = (superficie = 2)
                       .cmdOK.PerformClick()
                   End With
               End Sub)
    End Sub

    ''' <summary>Types the text into the field and leaves it, so its Validating handler runs.</summary>
    Public Sub Type(ByVal field As TextBox, ByVal text As String)
        field.Text = text
        Dim leave = GetType(Control).GetMethod("OnValidating", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)
        leave.Invoke(field, {New ComponentModel.CancelEventArgs()})
    End Sub

    ''' <summary>frmQualsiasi: n sections in a box MX x MZ, then OK.</summary>
    Public Sub AnySurface(ByVal sections As Integer, ByVal boxX As Integer, ByVal boxZ As Integer)
        Ui.Run(Sub()
                   With Ui.Forms.frmQualsiasi
                       Type(.txtNsezioni, CStr(sections))
                       Type(.txtBoxDX, CStr(boxX))
                       Type(.txtBoxDZ, CStr(boxZ))
                       .cmdOK.PerformClick()
                   End With
               End Sub)
    End Sub

    ''' <summary>frmCircolare: L, H, n, b1, b2 and the box, then OK.</summary>
    Public Sub CircularSurface(ByVal ParamArray values As String())
        Ui.Run(Sub()
                   With Ui.Forms.frmCircolare
                       Dim fields = {.txtLunghezza, .txtDislivello, .txtNsezioni, .txtTestaPendio, .txtBasePendio, .txtBoxDX, .txtBoxDZ}
                       For k = 0 To fields.Length - 1
                           Type(fields(k), values(k))
                       Next
                       .cmdOK.PerformClick()
                   End With
               End Sub)
    End Sub

    ''' <summary>frmStratigrafia: one (Y, ø'k, c'k) triple a layer from layer 1, then OK.</summary>
    Public Sub Layers(ByVal ParamArray layers As String()())
        Ui.Expect(Ui.Press(DialogResult.OK))
        Ui.Run(Sub()
                   With Ui.Forms.frmStratigrafia
                       For k = 0 To layers.Length - 1
                           If k > 0 Then .avanti.PerformClick()
                           .txtPesoSp.Text = layers(k)(0)
                           .txtAngoloCar.Text = layers(k)(1)
                           .txtCoesione.Text = layers(k)(2)
                       Next
                       .cmdOK.PerformClick()
                   End With
               End Sub)
        Ui.Clear()
    End Sub

    ''' <summary>
    ''' frmRisultatiQualsiasi: types x, za, zb, zu of every section and moves on with the arrow,
    ''' from the first section, and goes back to it.
    ''' </summary>
    Public Sub Sections(ByVal xs As Integer(), ByVal zas As Integer(), ByVal zbs As Integer(), ByVal zus As Integer())
        Ui.Run(Sub()
                   With Ui.Forms.frmRisultatiQualsiasi
                       For k = 0 To xs.Length - 1
                           .txtX.Text = CStr(xs(k))
                           .txtZa.Text = CStr(zas(k))
                           .txtZb.Text = CStr(zbs(k))
                           .txtZu.Text = CStr(zus(k))
                           .avanti.PerformClick()
                       Next
                       For k = 2 To xs.Length
                           .indietro.PerformClick()
                       Next
                   End With
               End Sub)
    End Sub

    ''' <summary>
    ''' An infinite slope: five sections 100 cm apart on a ground falling 50 cm each, the slip
    ''' surface 100 cm below it, one layer (Y 0,002, ø'k 30°, c'k 0), no earthquake (ag 0), water
    ''' 1000 cm down. Every slice has the same base angle ß with tan ß = 0,5.
    ''' </summary>
    Public Sub InfiniteSlope(ByVal metodo As Integer)
        NewProject()
        MainData(2, metodo, "0")
        AnySurface(5, 1000, 1000)
        Layers({"0,002", "30", "0"})
        Sections({0, 100, 200, 300, 400}, {0, 50, 100, 150, 200}, {100, 150, 200, 250, 300}, {1000, 1000, 1000, 1000, 1000})
    End Sub

    Public Sub Calculate()
        Ui.Run(Sub() Ui.Forms.frmRisultatiQualsiasi.cmdCalcola.PerformClick())
    End Sub

    Public Function SafetyFactor() As String
        Return Ui.Run(Function() Ui.Forms.frmRisultatiQualsiasi.lblCoefficienteStabilità.Text)
    End Function
End Module
