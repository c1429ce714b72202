' Provides a dialog for recolouring the polyomino tiles without touching them until the user
' commits. The constructor copies each Tile into a TileEdit working copy, keyed by the same name,
' and the tile buttons paint themselves from those copies. Radio buttons choose the drawing style
' and which colour channel (fill, highlight or line) the colour selector edits. Clicking a tile
' button selects it for editing, and selector changes then update that copy and repaint. Apply and
' OK copy the working colours back onto the Tile objects and persist the custom colour swatches,
' while FormClosing asks for confirmation whenever OKtoClose is false.
Imports System.Drawing.Drawing2D
Imports System.Drawing.Color
Public Class Colours
    Dim Beads() As Point
    Dim Blocks() As Point
    Dim Wires() As Point
    Dim FillColour() As Color
    Dim HighlightColour() As Color
    Dim LineColour() As Color
    ''' <summary>
    ''' The caller's tile collection, keyed by tile name; it is only written to in SaveSettings.
    ''' </summary>
    Dim TheTiles As New Collection
    ''' <summary>
    ''' Working copies keyed by tile name, so every lookup by button name requires each button to be
    ''' named exactly like its tile.
    ''' </summary>
    Dim EditTiles As New Collection
    ''' <summary>
    ''' Holds the Name of the checked style radio button, which must be one of the cases DrawTiles
    ''' handles.
    ''' </summary>
    Dim Style As String = "Block"
    ''' <summary>
    ''' Stays empty until a tile button is clicked, and the colour handlers check for that before
    ''' looking anything up.
    ''' </summary>
    Dim TileToEdit As String
    Dim ColourToChange As String = "Fill"
    ''' <summary>
    ''' False only when the highlight channel is selected; it is passed through to DrawBlocks and
    ''' DrawBeads.
    ''' </summary>
    Dim ColChange As Boolean = True
    ''' <summary>
    ''' Set to True by Apply and OK and back to False by colour edits, so it decides whether closing
    ''' prompts.
    ''' </summary>
    Dim OKtoClose As Boolean = False
    Sub New(ByVal t As Collection, ByVal Outline As Boolean)

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.

        TheTiles = t
        ' Collection.Add with a key raises an error if the same name appears twice in the incoming
        ' tiles.
        For Each a As Tile In TheTiles
            Dim B As New TileEdit(a.Name, a.FillColour, a.HighlightColour, a.Linecolour, a.Blockcoords, a.Beadcoords, a.Wirecoords)
            B.Offset = GetOffset(a.Name)
            EditTiles.Add(B, a.Name)
        Next
        ' Each label in the CustomColours panel is a swatch, and its click handler marks the
        ' selection by border style.
        For Each ctl As Control In CustomColours.Controls
            If TypeOf ctl Is Label Then
                Dim C As Label = ctl
                AddHandler C.Click, AddressOf CustomColour_Clicked
            End If
        Next
        ShowLine.Checked = Outline
    End Sub
    ''' <summary>
    ''' Gives a drawing offset for each known tile name; any other name falls through and returns
    ''' the default Point (0, 0).
    ''' </summary>
    Private Function GetOffset(ByVal Name As String) As Point
        Select Case Name
            Case "F", "S", "T", "V", "W", "X"
                Return New Point(30, 30)
            Case "I"
                Return New Point(50, 10)
            Case "L", "Y"
                Return New Point(40, 20)
            Case "P"
                Return New Point(40, 30)
            Case "U"
                Return New Point(30, 40)
            Case "Z"
                Return New Point(20, 40)
        End Select
    End Function
    Private Sub Style_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Bead.CheckedChanged, Block.CheckedChanged, Line.CheckedChanged
        Dim RB As RadioButton = CType(sender, RadioButton)

        If RB.Checked Then
            ' The radio buttons are named Bead, Block and Line, so the name maps directly onto the
            ' cases in DrawTiles.
            Style = RB.Name
            Refresh()
        End If
    End Sub
    Private Sub ChangeColour_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FillColour0.CheckedChanged, HighlightColour1.CheckedChanged, LineColour2.CheckedChanged
        Dim RB As RadioButton = CType(sender, RadioButton)
        If RB.Checked Then
            ' FillColour0, HighlightColour1 and LineColour2 give "Fill", "High" and "Line"; the
            ' Else branch only resets the value for any other name.
            ColourToChange = Strings.Left(RB.Name, 4)
            If ColourToChange = "Fill" Then
                ColChange = True
            ElseIf ColourToChange = "High" Then
                ColChange = False
            ElseIf ColourToChange = "Line" Then
                ColChange = True
            Else
                ColourToChange = "Fill"
            End If
            Refresh()
        End If
    End Sub
    Private Sub ShowLine_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ShowLine.CheckedChanged
        Refresh()
    End Sub

    Private Sub TileChoose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles I.Click, L.Click, T.Click, S.Click, U.Click, F.Click, Z.Click, W.Click, Y.Click, X.Click, P.Click, V.Click
        Dim B As Button = CType(sender, Button)
        ' The working copy is found by button name, for example the button named "P" reads
        ' EditTiles("P").
        Dim TE As TileEdit = CType(EditTiles(B.Name), TileEdit)

        Dim C As Color
        TileToEdit = B.Name
        EditAdvice.Text = "Editing " & TileToEdit
        If ColourToChange = "Fill" Then
            C = TE.FillColour
        ElseIf ColourToChange = "High" Then
            C = TE.HighlightColour
        Else
            C = TE.LineColour
        End If
        ' Loads the chosen tile's current colour for the active channel into the selector so
        ' editing starts from it.
        ColourSelector.Colour = C
    End Sub

    Private Sub ColourSelector_ColourChanged(ByVal sender As System.Object, ByVal col As System.Drawing.Color) Handles ColourSelector.ColourChanged
        If Not (TileToEdit = "") Then
            Dim B As TileEdit = CType(EditTiles(TileToEdit), TileEdit)
            Select Case ColourToChange
                Case "Fill"
                    B.FillColour = col
                Case "High"
                    B.HighlightColour = col
                Case "Line"
                    B.LineColour = col
            End Select
            ' Any colour change marks the dialog as unsaved, which brings back the prompt on
            ' closing.
            OKtoClose = False
            Refresh()
        End If
    End Sub

    Private Sub UseCC_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UseCC.Click

        If Not (TileToEdit = "") Then
            Dim B As TileEdit = CType(EditTiles(TileToEdit), TileEdit)
            ' The selected swatch is the single label with a FixedSingle border; if none is
            ' selected, the loop ends without changing anything.
            For Each ctl As Control In CustomColours.Controls
                If TypeOf ctl Is Label Then
                    Dim crl As Label = CType(ctl, Label)
                    If crl.BorderStyle = BorderStyle.FixedSingle Then
                        If ColourToChange = "Fill" Then
                            B.FillColour = crl.BackColor
                        ElseIf ColourToChange = "High" Then
                            B.HighlightColour = crl.BackColor
                        Else
                            B.LineColour = crl.BackColor
                        End If
                        ColourSelector.Colour = crl.BackColor
                        Refresh()
                        Exit For
                    End If
                End If
            Next
        Else
            MessageBox.Show("You have not selected a tile to edit", "No Tile Selected", MessageBoxButtons.OK)
        End If
    End Sub

    Private Sub AddCC_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AddCC.Click
        Dim IsFound As Boolean = False
        For Each ctl As Control In CustomColours.Controls
            If TypeOf ctl Is Label Then
                Dim crl As Label = CType(ctl, Label)
                If crl.BorderStyle = BorderStyle.FixedSingle Then
                    crl.BackColor = ColourSelector.Colour
                    ' Returning the border to Fixed3D clears the selection, so another replacement
                    ' needs a fresh click on a swatch.
                    crl.BorderStyle = BorderStyle.Fixed3D
                    OKtoClose = False
                    IsFound = True
                    Exit For
                End If
            End If
        Next
        If Not IsFound Then
            MessageBox.Show("You must select a colour to replace.", "No Colour Selected", MessageBoxButtons.OK)
        End If

    End Sub

    Private Sub CustomColour_Clicked(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If TypeOf sender Is Label Then
            ' Resets every swatch first, so at most one label carries the FixedSingle selection
            ' border.
            For Each ctl As Control In CustomColours.Controls
                If TypeOf ctl Is Label Then
                    Dim crl As Label = CType(ctl, Label)
                    crl.BorderStyle = BorderStyle.Fixed3D
                End If
            Next
            Dim LB As Label = CType(sender, Label)
            LB.BorderStyle = BorderStyle.FixedSingle
        End If
    End Sub

    Private Sub cmdOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdOK.Click
        SaveSettings()
        EditTiles = Nothing

        ' Must be set before Close so that FormClosing lets the form go without asking.
        OKtoClose = True
        Me.Close()
    End Sub

    Private Sub cmdApply_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdApply.Click
        SaveSettings()
        ' The form stays open here, and any later colour edit makes OKtoClose False again.
        OKtoClose = True
    End Sub
    ''' <summary>
    ''' Stores every swatch as its ARGB integer in string form, in panel control order. It then
    ''' copies the working colours and the outline choice onto the matching Tile objects.
    ''' </summary>
    Private Sub SaveSettings()
        If IsNothing(My.Settings.SavedColours) Then
            My.Settings.SavedColours = New System.Collections.Specialized.StringCollection
        Else
            ' An existing collection is cleared and reused rather than appended to, so saved
            ' swatches never pile up.
            My.Settings.SavedColours.Clear()
        End If
        For Each ctl As Control In CustomColours.Controls
            If TypeOf ctl Is Label Then
                Dim lbl As Label = CType(ctl, Label)
                My.Settings.SavedColours.Add(CStr(lbl.BackColor.ToArgb))
            End If
        Next
        My.Settings.Save()

        For Each E As TileEdit In EditTiles
            Dim T As Tile = CType(TheTiles(E.Name), Tile)
            T.FillColour = E.FillColour
            T.HighlightColour = E.HighlightColour
            T.Linecolour = E.LineColour
            T.ShowOutline = ShowLine.Checked
        Next
        ' Keeps the game screen's outline checkbox in step with the choice made here.
        My.Forms.GameScreen.DrawOutline.Checked = ShowLine.Checked
    End Sub

    Private Sub cmdReset_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdReset.Click
        For Each TE As TileEdit In EditTiles

            ' Restores the colours held in each working copy's Original properties; the swatches
            ' and OKtoClose are left as they are.
            TE.FillColour = TE.OriginalFillColour
            TE.HighlightColour = TE.OriginalHighlightColour
            TE.LineColour = TE.OriginalLineColour
        Next
        Refresh()
    End Sub

    Private Sub cmdCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCancel.Click
        ' Close raises FormClosing, which prompts unless the last Apply or OK has not been
        ' followed by an edit.
        Close()
    End Sub
    ''' <summary>
    ''' Each tile button paints itself from its working copy, so unsaved edits show without changing
    ''' the real tiles.
    ''' </summary>
    Private Sub Colours_Paint(ByVal sender As System.Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles I.Paint, L.Paint, T.Paint, S.Paint, U.Paint, F.Paint, Z.Paint, W.Paint, Y.Paint, X.Paint, P.Paint, V.Paint
        Dim CurrentButton As Button = CType(sender, Button)
        Dim G As Graphics = e.Graphics
        If Style = "" Then Style = "Block"
        DrawTiles(G, CurrentButton.Name, Style)
    End Sub
    Private Sub DrawTiles(ByVal G As Graphics, ByVal Draw As String, ByVal Style As String)
        Dim TE As TileEdit = CType(EditTiles(Draw), TileEdit)
        Select Case Style
            Case "Block"
                TE.DrawBlocks(G, ColChange, ShowLine.Checked)
            Case "Bead"
                TE.DrawBeads(G, ColChange, ShowLine.Checked)
            ' Line style ignores both ColChange and the outline checkbox; a style name outside
            ' these cases draws nothing.
            Case "Line"
                TE.DrawLines(G)

        End Select
    End Sub
    Private Sub Colours_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        If Not OKtoClose Then
            ' Answering No keeps the form open, while Yes closes it and leaves the tiles with
            ' their last applied colours.
            If MessageBox.Show("Exit Without Saving?", "Save Changes", MessageBoxButtons.YesNo) = Windows.Forms.DialogResult.No Then
                e.Cancel = True
            End If

        End If
    End Sub
End Class
