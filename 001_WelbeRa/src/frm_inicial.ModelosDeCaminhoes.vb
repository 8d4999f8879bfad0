' Seeds the Modelos table with truck model names and handles several main-window menu commands.
' InserirMarcasCaminhoes builds one INSERT statement per model. Each statement goes through
' ConverteMaiusculo, which uppercases it and hands it to ExecutarComando. Two menu handlers open
' the makes and models windows as child windows of this form. Another flips a menu check mark and
' writes the matching flag to Parametros. The last opens a modal dialog.
Imports System.Data.OleDb
Partial Public Class frm_inicial
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Inserts one Modelos row per call, grouped into blocks by Id_Marca. Nothing here checks for
    ''' existing rows first, so whether a second run duplicates rows depends on the table's
    ''' constraints. The same model text can appear under two makes, for example 'Canyon' under 10
    ''' and 20. Each value is written inside single quotes with no escaping, so a model name
    ''' containing an apostrophe would end the literal early; every name below avoids that
    ''' character.
    ''' </summary>
    Private Sub InserirMarcasCaminhoes()
        'INSERT MARCAS CAMINHÕES 
        ConverteMaiusculo("INSERT INTO Modelos (Id_Marca, Modelo) Values (15, 'START')")
        ConverteMaiusculo("INSERT INTO Modelos (Id_Marca, Modelo) Values (15, 'JBC')")
        ConverteMaiusculo("INSERT INTO Modelos (Id_Marca, Modelo) Values (15, 'JMC')")
        ConverteMaiusculo("INSERT INTO Modelos (Id_Marca, Modelo) Values (15, 'N601')")
        ConverteMaiusculo("INSERT INTO Modelos (Id_Marca, Modelo) Values (15, 'N900')")
        ConverteMaiusculo("INSERT INTO Modelos (Id_Marca, Modelo) Values (15, 'PLUTOS')")
        ConverteMaiusculo("INSERT INTO Modelos (Id_Marca, Modelo) Values (15, 'PICAPE')")
        ConverteMaiusculo("INSERT INTO Modelos (Id_Marca, Modelo) Values (15, 'LONGA')")
        ConverteMaiusculo("INSERT INTO Modelos (Id_Marca, Modelo) Values (15, 'M100')")

        ' Make id 11. Accented text is uppercased with the current culture, so 'Série CF' reaches
        ' the database as 'SÉRIE CF'.
        ConverteMaiusculo("INSERT INTO Modelos (Id_Marca, Modelo) Values (11, 'XF105')")
        ConverteMaiusculo("INSERT INTO Modelos (Id_Marca, Modelo) Values (11, 'Série CF')")
        ConverteMaiusculo("INSERT INTO Modelos (Id_Marca, Modelo) Values (11, 'Série LF')")

        ' Make id 10. Mixed-case names are stored in capitals, for example 'Denali XT Hybrid
        ' Concept' becomes 'DENALI XT HYBRID CONCEPT'.
        ConverteMaiusculo("INSERT INTO Modelos (Id_Marca, Modelo) Values (10, '10 6500')")
        ConverteMaiusculo("INSERT INTO Modelos (Id_Marca, Modelo) Values (10, '10 Kodiak')")
        ConverteMaiusculo("INSERT INTO Modelos (Id_Marca, Modelo) Values (10, 'Acadia')")
        ConverteMaiusculo("INSERT INTO Modelos (Id_Marca, Modelo) Values (10, 'Canyon')")
        ConverteMaiusculo("INSERT INTO Modelos (Id_Marca, Modelo) Values (10, 'Denali XT Hybrid Concept')")
        ConverteMaiusculo("INSERT INTO Modelos (Id_Marca, Modelo) Values (10, 'Envoy')")
        ConverteMaiusculo("INSERT INTO Modelos (Id_Marca, Modelo) Values (10, 'K5 Jimmy')")
        ConverteMaiusculo("INSERT INTO Modelos (Id_Marca, Modelo) Values (10, 'S-15 Jimmy')")
        ConverteMaiusculo("INSERT INTO Modelos (Id_Marca, Modelo) Values (10, 'Sierra')")
        ConverteMaiusculo("INSERT INTO Modelos (Id_Marca, Modelo) Values (10, 'Sonoma')")
        ConverteMaiusculo("INSERT INTO Modelos (Id_Marca, Modelo) Values (10, 'Syclone')")
        ConverteMaiusculo("INSERT INTO Modelos (Id_Marca, Modelo) Values (10, 'Terrain')")
        ConverteMaiusculo("INSERT INTO Modelos (Id_Marca, Modelo) Values (10, 'Topkick')")
        ConverteMaiusculo("INSERT INTO Modelos (Id_Marca, Modelo) Values (10, 'Typhoon')")
        ConverteMaiusculo("INSERT INTO Modelos (Id_Marca, Modelo) Values (10, 'Yukon')")
        ConverteMaiusculo("INSERT INTO Modelos (Id_Marca, Modelo) Values (10, 'Yukon XL')")


        ' Make id 2. Purely numeric names such as '6500' are still quoted, so they go into Modelo
        ' as text.
        ConverteMaiusculo("INSERT INTO Modelos (Id_Marca, Modelo) Values (2, 'X-1100')")
        ConverteMaiusculo("INSERT INTO Modelos (Id_Marca, Modelo) Values (2, 'TX-1200')")
        ConverteMaiusculo("INSERT INTO Modelos (Id_Marca, Modelo) Values (2, 'TX-1600')")

        ConverteMaiusculo("INSERT INTO Modelos (Id_Marca, Modelo) Values (2, 'M-790')")
        ConverteMaiusculo("INSERT INTO Modelos (Id_Marca, Modelo) Values (2, 'EURO V')")
        ConverteMaiusculo("INSERT INTO Modelos (Id_Marca, Modelo) Values (2, 'EURO III')")
        ConverteMaiusculo("INSERT INTO Modelos (Id_Marca, Modelo) Values (2, 'EURO')")
        ConverteMaiusculo("INSERT INTO Modelos (Id_Marca, Modelo) Values (2, '6500')")
        ConverteMaiusculo("INSERT INTO Modelos (Id_Marca, Modelo) Values (2, '8700')")
        ConverteMaiusculo("INSERT INTO Modelos (Id_Marca, Modelo) Values (2, '10000')")
        ConverteMaiusculo("INSERT INTO Modelos (Id_Marca, Modelo) Values (2, '8700')")
        ConverteMaiusculo("INSERT INTO Modelos (Id_Marca, Modelo) Values (2, '14000')")


        ' Make id 49, the largest block, mixing numeric codes such as '140' with named models such
        ' as 'Amazon'.
        ConverteMaiusculo("INSERT INTO Modelos (Id_Marca, Modelo) Values (49, '140')")
        ConverteMaiusculo("INSERT INTO Modelos (Id_Marca, Modelo) Values (49, '164')")
        ConverteMaiusculo("INSERT INTO Modelos (Id_Marca, Modelo) Values (49, '200')")
        ConverteMaiusculo("INSERT INTO Modelos (Id_Marca, Modelo) Values (49, '300 series')")
        ConverteMaiusculo("INSERT INTO Modelos (Id_Marca, Modelo) Values (49, '340 Van')")
        ConverteMaiusculo("INSERT INTO Modelos (Id_Marca, Modelo) Values (49, '343')")
        ConverteMaiusculo("INSERT INTO Modelos (Id_Marca, Modelo) Values (49, '345')")
        ConverteMaiusculo("INSERT INTO Modelos (Id_Marca, Modelo) Values (49, '440')")
        ConverteMaiusculo("INSERT INTO Modelos (Id_Marca, Modelo) Values (49, '460')")
        ConverteMaiusculo("INSERT INTO Modelos (Id_Marca, Modelo) Values (49, '480')")
        ConverteMaiusculo("INSERT INTO Modelos (Id_Marca, Modelo) Values (49, '66')")
        ConverteMaiusculo("INSERT INTO Modelos (Id_Marca, Modelo) Values (49, '6RH')")
        ConverteMaiusculo("INSERT INTO Modelos (Id_Marca, Modelo) Values (49, '700')")
        ConverteMaiusculo("INSERT INTO Modelos (Id_Marca, Modelo) Values (49, '850')")
        ConverteMaiusculo("INSERT INTO Modelos (Id_Marca, Modelo) Values (49, '940')")
        ConverteMaiusculo("INSERT INTO Modelos (Id_Marca, Modelo) Values (49, '960')")
        ConverteMaiusculo("INSERT INTO Modelos (Id_Marca, Modelo) Values (49, 'Amazon')")
        ConverteMaiusculo("INSERT INTO Modelos (Id_Marca, Modelo) Values (49, 'Ã-V 4')")
        ConverteMaiusculo("INSERT INTO Modelos (Id_Marca, Modelo) Values (49, 'B10M')")
        ConverteMaiusculo("INSERT INTO Modelos (Id_Marca, Modelo) Values (49, 'B12M')")
        ConverteMaiusculo("INSERT INTO Modelos (Id_Marca, Modelo) Values (49, 'C30')")
        ConverteMaiusculo("INSERT INTO Modelos (Id_Marca, Modelo) Values (49, 'C303')")
        ConverteMaiusculo("INSERT INTO Modelos (Id_Marca, Modelo) Values (49, 'C50')")
        ConverteMaiusculo("INSERT INTO Modelos (Id_Marca, Modelo) Values (49, 'C70')")
        ConverteMaiusculo("INSERT INTO Modelos (Id_Marca, Modelo) Values (49, 'City Taxi')")
        ConverteMaiusculo("INSERT INTO Modelos (Id_Marca, Modelo) Values (49, 'Duett')")
        ConverteMaiusculo("INSERT INTO Modelos (Id_Marca, Modelo) Values (49, 'EC')")
        ConverteMaiusculo("INSERT INTO Modelos (Id_Marca, Modelo) Values (49, 'ECC')")
        ConverteMaiusculo("INSERT INTO Modelos (Id_Marca, Modelo) Values (49, 'Elisabeth I')")
        ConverteMaiusculo("INSERT INTO Modelos (Id_Marca, Modelo) Values (49, 'L3314')")
        ConverteMaiusculo("INSERT INTO Modelos (Id_Marca, Modelo) Values (49, 'LCP2000')")
        ConverteMaiusculo("INSERT INTO Modelos (Id_Marca, Modelo) Values (49, 'Margarete Rose')")
        ConverteMaiusculo("INSERT INTO Modelos (Id_Marca, Modelo) Values (49, 'P1800')")
        ConverteMaiusculo("INSERT INTO Modelos (Id_Marca, Modelo) Values (49, 'P1900')")
        ConverteMaiusculo("INSERT INTO Modelos (Id_Marca, Modelo) Values (49, 'Philip')")
        ConverteMaiusculo("INSERT INTO Modelos (Id_Marca, Modelo) Values (49, 'PV 36 Carioca')")
        ConverteMaiusculo("INSERT INTO Modelos (Id_Marca, Modelo) Values (49, 'PV444/544')")
        ConverteMaiusculo("INSERT INTO Modelos (Id_Marca, Modelo) Values (49, 'PV51')")
        ConverteMaiusculo("INSERT INTO Modelos (Id_Marca, Modelo) Values (49, 'PV654')")
        ConverteMaiusculo("INSERT INTO Modelos (Id_Marca, Modelo) Values (49, 'ReCharge')")
        ConverteMaiusculo("INSERT INTO Modelos (Id_Marca, Modelo) Values (49, 'S40')")
        ConverteMaiusculo("INSERT INTO Modelos (Id_Marca, Modelo) Values (49, 'S60')")
        ConverteMaiusculo("INSERT INTO Modelos (Id_Marca, Modelo) Values (49, 'S70')")
        ConverteMaiusculo("INSERT INTO Modelos (Id_Marca, Modelo) Values (49, 'S80')")
        ConverteMaiusculo("INSERT INTO Modelos (Id_Marca, Modelo) Values (49, 'SCC')")
        ConverteMaiusculo("INSERT INTO Modelos (Id_Marca, Modelo) Values (49, 'Sugga')")
        ConverteMaiusculo("INSERT INTO Modelos (Id_Marca, Modelo) Values (49, 'T6')")
        ConverteMaiusculo("INSERT INTO Modelos (Id_Marca, Modelo) Values (49, 'Tundra')")
        ConverteMaiusculo("INSERT INTO Modelos (Id_Marca, Modelo) Values (49, 'V40')")
        ConverteMaiusculo("INSERT INTO Modelos (Id_Marca, Modelo) Values (49, 'V50')")
        ConverteMaiusculo("INSERT INTO Modelos (Id_Marca, Modelo) Values (49, 'V60')")
        ConverteMaiusculo("INSERT INTO Modelos (Id_Marca, Modelo) Values (49, 'V70')")
        ConverteMaiusculo("INSERT INTO Modelos (Id_Marca, Modelo) Values (49, 'VCC')")
        ConverteMaiusculo("INSERT INTO Modelos (Id_Marca, Modelo) Values (49, 'Venus Bilo')")
        ConverteMaiusculo("INSERT INTO Modelos (Id_Marca, Modelo) Values (49, 'VESC')")
        ConverteMaiusculo("INSERT INTO Modelos (Id_Marca, Modelo) Values (49, 'XC60')")
        ConverteMaiusculo("INSERT INTO Modelos (Id_Marca, Modelo) Values (49, 'XC60 Concept')")
        ConverteMaiusculo("INSERT INTO Modelos (Id_Marca, Modelo) Values (49, 'XC70')")
        ConverteMaiusculo("INSERT INTO Modelos (Id_Marca, Modelo) Values (49, 'XC90')")
        ConverteMaiusculo("INSERT INTO Modelos (Id_Marca, Modelo) Values (49, 'YCC')")


        ' Make id 41, continued in the block after the blank line with the spaced names such as 'G
        ' 480'.
        ConverteMaiusculo("INSERT INTO Modelos (Id_Marca, Modelo) Values (41, 'L110')")
        ConverteMaiusculo("INSERT INTO Modelos (Id_Marca, Modelo) Values (41, 'LT110')")
        ConverteMaiusculo("INSERT INTO Modelos (Id_Marca, Modelo) Values (41, 'L101')")
        ConverteMaiusculo("INSERT INTO Modelos (Id_Marca, Modelo) Values (41, 'LK140')")
        ConverteMaiusculo("INSERT INTO Modelos (Id_Marca, Modelo) Values (41, 'LK110')")
        ConverteMaiusculo("INSERT INTO Modelos (Id_Marca, Modelo) Values (41, 'L80')")
        ConverteMaiusculo("INSERT INTO Modelos (Id_Marca, Modelo) Values (41, 'B110')")
        ConverteMaiusculo("INSERT INTO Modelos (Id_Marca, Modelo) Values (41, 'BR115')")
        ConverteMaiusculo("INSERT INTO Modelos (Id_Marca, Modelo) Values (41, 'Opticruise')")
        ConverteMaiusculo("INSERT INTO Modelos (Id_Marca, Modelo) Values (41, 'Retarder')")

        ConverteMaiusculo("INSERT INTO Modelos (Id_Marca, Modelo) Values (41, 'G 480')")
        ConverteMaiusculo("INSERT INTO Modelos (Id_Marca, Modelo) Values (41, 'G 360')")
        ConverteMaiusculo("INSERT INTO Modelos (Id_Marca, Modelo) Values (41, 'P 250')")
        ConverteMaiusculo("INSERT INTO Modelos (Id_Marca, Modelo) Values (41, 'R 620')")
        ConverteMaiusculo("INSERT INTO Modelos (Id_Marca, Modelo) Values (41, 'R 560')")
        ConverteMaiusculo("INSERT INTO Modelos (Id_Marca, Modelo) Values (41, 'G 400')")
        ConverteMaiusculo("INSERT INTO Modelos (Id_Marca, Modelo) Values (41, 'R 480')")
        ConverteMaiusculo("INSERT INTO Modelos (Id_Marca, Modelo) Values (41, 'R 440')")

        ' Make id 20. Several names here, such as 'Sierra' and 'Yukon', also appear under id 10;
        ' each call inserts its own row with its own Id_Marca.
        ConverteMaiusculo("INSERT INTO Modelos (Id_Marca, Modelo) Values (20, 'Caballero')")
        ConverteMaiusculo("INSERT INTO Modelos (Id_Marca, Modelo) Values (20, 'Canyon')")
        ConverteMaiusculo("INSERT INTO Modelos (Id_Marca, Modelo) Values (20, 'Sierra')")
        ConverteMaiusculo("INSERT INTO Modelos (Id_Marca, Modelo) Values (20, 'Sonoma')")
        ConverteMaiusculo("INSERT INTO Modelos (Id_Marca, Modelo) Values (20, 'Sprint')")
        ConverteMaiusculo("INSERT INTO Modelos (Id_Marca, Modelo) Values (20, 'Syclone')")
        ConverteMaiusculo("INSERT INTO Modelos (Id_Marca, Modelo) Values (20, 'Acadia')")
        ConverteMaiusculo("INSERT INTO Modelos (Id_Marca, Modelo) Values (20, 'Envoy')")
        ConverteMaiusculo("INSERT INTO Modelos (Id_Marca, Modelo) Values (20, 'Jimmy')")
        ConverteMaiusculo("INSERT INTO Modelos (Id_Marca, Modelo) Values (20, 'Tracker')")
        ConverteMaiusculo("INSERT INTO Modelos (Id_Marca, Modelo) Values (20, 'Traverse')")
        ConverteMaiusculo("INSERT INTO Modelos (Id_Marca, Modelo) Values (20, 'Typhoon')")
        ConverteMaiusculo("INSERT INTO Modelos (Id_Marca, Modelo) Values (20, 'Suburban')")
        ConverteMaiusculo("INSERT INTO Modelos (Id_Marca, Modelo) Values (20, 'Yukon')")
        ConverteMaiusculo("INSERT INTO Modelos (Id_Marca, Modelo) Values (20, '20 Chevette')")
        ConverteMaiusculo("INSERT INTO Modelos (Id_Marca, Modelo) Values (20, '20 3500HD')")
        ConverteMaiusculo("INSERT INTO Modelos (Id_Marca, Modelo) Values (20, '20 5-90')")
        ConverteMaiusculo("INSERT INTO Modelos (Id_Marca, Modelo) Values (20, '20 7-110')")
        ConverteMaiusculo("INSERT INTO Modelos (Id_Marca, Modelo) Values (20, '20 12-170')")
        ConverteMaiusculo("INSERT INTO Modelos (Id_Marca, Modelo) Values (20, '20 14-190')")
        ConverteMaiusculo("INSERT INTO Modelos (Id_Marca, Modelo) Values (20, '20 15-190')")
        ConverteMaiusculo("INSERT INTO Modelos (Id_Marca, Modelo) Values (20, '20 16-220')")


        ' Make id 26. Punctuation inside the literal is kept as it is, so '150/190/190.33' is
        ' stored with its slashes and dots, and 'Hi-Way' becomes 'HI-WAY'.
        ConverteMaiusculo("INSERT INTO Modelos (Id_Marca, Modelo) Values (26, 'Centauro B1')")
        ConverteMaiusculo("INSERT INTO Modelos (Id_Marca, Modelo) Values (26, 'Daily')")
        ConverteMaiusculo("INSERT INTO Modelos (Id_Marca, Modelo) Values (26, 'Eurocargo')")
        ConverteMaiusculo("INSERT INTO Modelos (Id_Marca, Modelo) Values (26, '150/190/190.33')")
        ConverteMaiusculo("INSERT INTO Modelos (Id_Marca, Modelo) Values (26, 'Tector')")
        ConverteMaiusculo("INSERT INTO Modelos (Id_Marca, Modelo) Values (26, 'Trakker')")
        ConverteMaiusculo("INSERT INTO Modelos (Id_Marca, Modelo) Values (26, 'Vertis HD')")
        ConverteMaiusculo("INSERT INTO Modelos (Id_Marca, Modelo) Values (26, 'Stralis')")
        ConverteMaiusculo("INSERT INTO Modelos (Id_Marca, Modelo) Values (26, 'Hi-Way')")

        ' Make id 19, split over two groups that both insert under the same id.
        ConverteMaiusculo("INSERT INTO Modelos (Id_Marca, Modelo) Values (19, 'F-350 Cabine Dupla')")
        ConverteMaiusculo("INSERT INTO Modelos (Id_Marca, Modelo) Values (19, 'F-4000')")

        ConverteMaiusculo("INSERT INTO Modelos (Id_Marca, Modelo) Values (19, 'F-1000')")
        ConverteMaiusculo("INSERT INTO Modelos (Id_Marca, Modelo) Values (19, 'F-100')")
        ConverteMaiusculo("INSERT INTO Modelos (Id_Marca, Modelo) Values (19, 'TT')")
        ConverteMaiusculo("INSERT INTO Modelos (Id_Marca, Modelo) Values (19, 'SERIE F')")
        ConverteMaiusculo("INSERT INTO Modelos (Id_Marca, Modelo) Values (19, 'Transit')")
        ConverteMaiusculo("INSERT INTO Modelos (Id_Marca, Modelo) Values (19, 'Cargo')")


        ' Single-model blocks follow for several ids, one INSERT each.
        ConverteMaiusculo("INSERT INTO Modelos (Id_Marca, Modelo) Values (17, 'DUCATO')")


        ConverteMaiusculo("INSERT INTO Modelos (Id_Marca, Modelo) Values (28, 'T140')")

        ' Make id 35; 'AGL' and 'FSK' are already upper case and pass through unchanged.
        ConverteMaiusculo("INSERT INTO Modelos (Id_Marca, Modelo) Values (35, 'Actros')")
        ConverteMaiusculo("INSERT INTO Modelos (Id_Marca, Modelo) Values (35, 'AGL')")
        ConverteMaiusculo("INSERT INTO Modelos (Id_Marca, Modelo) Values (35, 'Atego')")
        ConverteMaiusculo("INSERT INTO Modelos (Id_Marca, Modelo) Values (35, 'FSK')")
        ConverteMaiusculo("INSERT INTO Modelos (Id_Marca, Modelo) Values (35, 'Sprinter')")
        ConverteMaiusculo("INSERT INTO Modelos (Id_Marca, Modelo) Values (35, 'Acello')")
        ConverteMaiusculo("INSERT INTO Modelos (Id_Marca, Modelo) Values (35, 'Atron')")
        ConverteMaiusculo("INSERT INTO Modelos (Id_Marca, Modelo) Values (35, 'Axor')")

        ConverteMaiusculo("INSERT INTO Modelos (Id_Marca, Modelo) Values (42, 'HOWO')")

        ConverteMaiusculo("INSERT INTO Modelos (Id_Marca, Modelo) Values (33, 'TGX')")


        ConverteMaiusculo("INSERT INTO Modelos (Id_Marca, Modelo) Values (40, 'MASTER')")

        ' Make id 25; a lowercase leading letter is uppercased too, so 'e-Mighty' becomes
        ' 'E-MIGHTY'.
        ConverteMaiusculo("INSERT INTO Modelos (Id_Marca, Modelo) Values (25, 'e-Mighty')")
        ConverteMaiusculo("INSERT INTO Modelos (Id_Marca, Modelo) Values (25, 'Mighty')")
        ConverteMaiusculo("INSERT INTO Modelos (Id_Marca, Modelo) Values (25, 'Mighty II')")
        ConverteMaiusculo("INSERT INTO Modelos (Id_Marca, Modelo) Values (25, 'HD78')")
        ConverteMaiusculo("INSERT INTO Modelos (Id_Marca, Modelo) Values (25, 'HR')")
        ConverteMaiusculo("INSERT INTO Modelos (Id_Marca, Modelo) Values (25, 'HR EURO V')")

        ' Make id 48, the last block. '13-130' is a text value, not arithmetic, because it sits
        ' inside the quotes.
        ConverteMaiusculo("INSERT INTO Modelos (Id_Marca, Modelo) Values (48, '13-130')")
        ConverteMaiusculo("INSERT INTO Modelos (Id_Marca, Modelo) Values (48, 'Constellation')")
        ConverteMaiusculo("INSERT INTO Modelos (Id_Marca, Modelo) Values (48, 'Delivery')")
        ConverteMaiusculo("INSERT INTO Modelos (Id_Marca, Modelo) Values (48, 'Worker')")
        ConverteMaiusculo("INSERT INTO Modelos (Id_Marca, Modelo) Values (48, 'Advantech')")


    End Sub

    ''' <summary>
    ''' Every seed statement passes through here, so stored model names end up in capitals, whatever
    ''' case they were typed in.
    ''' </summary>
    Private Sub ConverteMaiusculo(ByVal strInserir As String)
        ' ToUpper changes the whole statement, not just the quoted value. The keywords, the table
        ' name and the column names are sent in capitals as well. That relies on the database
        ' matching identifiers regardless of case. The statement's text is the only input;
        ' ExecutarComando receives the uppercased copy.
        ExecutarComando(strInserir.ToUpper)
    End Sub


    ''' <summary>
    ''' Shows the makes window as a child of this main window. Cad_Marcas is the Visual Basic
    ''' default instance of that form, so repeated clicks reuse one instance while it stays open.
    ''' </summary>
    Private Sub MarcasToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MarcasToolStripMenuItem.Click

        ' Assigning MdiParent requires this form to be an MDI container, or Windows Forms throws.
        Cad_Marcas.MdiParent = Me
        ' MdiParent must be set before Show so the window opens inside this form rather than as a
        ' separate top-level window.
        Cad_Marcas.Show()
    End Sub

    ''' <summary>
    ''' Opens the models window inside this main window, in the same order as the makes window.
    ''' </summary>
    Private Sub ModelosToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ModelosToolStripMenuItem.Click
        ' As with the makes window, the default instance of Cad_Modelos is reused. The parent is
        ' assigned before Show so the child appears inside this form.
        Cad_Modelos.MdiParent = Me
        Cad_Modelos.Show()
    End Sub


    ''' <summary>
    ''' Toggles the gate-validation option and stores it in Parametros. The handler flips Checked
    ''' itself, so the menu's look and the stored value change together on each click.
    ''' </summary>
    Private Sub PortariaToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PortariaToolStripMenuItem.Click
        ' The check mark and the stored flag are inverted: checking the item writes '0' and
        ' unchecking writes '1'. Starting unchecked, one click gives Checked = True and
        ' Validacao_Portaria = '0'; a second click gives False and '1'.
        If PortariaToolStripMenuItem.Checked = False Then
            PortariaToolStripMenuItem.Checked = True
            ' The UPDATE has no WHERE clause, so it sets the flag on every row of Parametros. The
            ' value is written as the text '0', not as a number.
            ExecutarComando("Update Parametros set Validacao_Portaria = '0'")

        Else
            ' Unchecking restores the opposite value, '1'. Code that reads Validacao_Portaria must
            ' use this same inverted mapping.
            PortariaToolStripMenuItem.Checked = False
            ExecutarComando("Update Parametros set Validacao_Portaria = '1'")

        End If
    End Sub

    ''' <summary>
    ''' Opens frmSenhaExeCmd before any table action is taken. This handler itself runs no command.
    ''' </summary>
    Private Sub LimparTabelaControleToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LimparTabelaControleToolStripMenuItem.Click
        ' ShowDialog blocks until the dialog closes, and its result is ignored here. Whatever the
        ' dialog does happens inside it, and control returns to the menu with nothing further to
        ' do.
        frmSenhaExeCmd.ShowDialog()

    End Sub

End Class
