' Converts values typed by the user between units of mass, length, area and paper weight, and
' works out a wing's aspect ratio and wing loading from its span, surface and mass. Each text box
' has a KeyPress handler that passes the typed character through RetourneCaractereNumericDecimal
' first. Its KeyUp handler then parses the resulting text with CDbl or CSng and writes rounded
' results into the sibling boxes. All handlers share SeparateurDecimal, which the filter uses to
' replace punctuation and the error handlers use to trim a trailing separator. A trackbar sets the
' form's opacity, and the OK button closes the dialog with an OK result.
Imports System.Globalization


Public Class FormConvertir

    ''' <summary>
    ''' Read once, when the form is created, from the current culture. CDbl and CSng parse using
    ''' that same culture, so text built through the filter uses the separator they accept.
    ''' Assigning this string to a Char keeps only its first character.
    ''' </summary>
    Private SeparateurDecimal As String = NumberFormatInfo.CurrentInfo.NumberDecimalSeparator

    ''' <summary>
    ''' Returns the character to keep for a decimal input box. A character that converts to a
    ''' number, such as a digit, is returned unchanged. Some punctuation is turned into the
    ''' culture's separator, backspace is kept, and anything else is dropped.
    ''' </summary>
    Private Function RetourneCaractereNumericDecimal(ByVal Car As Char) As Char
        Dim ValeurNum As Double = 0.0

        Try
            ' The conversion is only a test. If it succeeds the character is numeric and falls
            ' through unchanged. If it fails, the InvalidCastException sends it to the Select
            ' below, and ValeurNum is never read.
            ValeurNum = CStr(Car)
        Catch icex As InvalidCastException
            ' Comma, period, semicolon and question mark all become SeparateurDecimal. A user can
            ' therefore type any of them and the box still receives the separator that CDbl
            ' expects, for example "," under a French culture.
            Select Case Car
                Case ","
                    Car = SeparateurDecimal
                Case "."
                    Car = SeparateurDecimal
                Case ";"
                    Car = SeparateurDecimal
                Case "?"
                    Car = SeparateurDecimal
                ' Backspace must pass through, or the user could not delete characters in any
                ' filtered box.
                Case vbBack 'retour arriere
                    'rien
                Case Else
                    ' Any other non-numeric character, such as a letter, is replaced here instead
                    ' of being returned as typed.
                    Car = ""
            End Select
        Finally

        End Try

        RetourneCaractereNumericDecimal = Car
    End Function

    ''' <summary>
    ''' Integer-only version of the filter above: it applies the same numeric test but maps no
    ''' punctuation to a separator, so only numeric characters and backspace survive.
    ''' </summary>
    Private Function RetourneCaractereNumeric(ByVal Car As Char) As Char
        Dim ValeurNum As Double = 0.0

        Try
            ValeurNum = CStr(Car)
        Catch icex As InvalidCastException
            Select Case Car
                Case vbBack 'retour arriere
                    'rien
                Case Else
                    Car = ""
            End Select
        Finally

        End Try

        RetourneCaractereNumeric = Car
    End Function

    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click
        ' Setting DialogResult lets the code that showed this form as a dialog read OK after
        ' Close.
        Me.DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub Cancel_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub TrackBar_Transparence_Scroll(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TrackBar_Transparence.Scroll
        ' VB's "/" operator gives a Double, so a trackbar value of 75 becomes an opacity of 0.75
        ' rather than being truncated to 0.
        Me.Opacity = (TrackBar_Transparence.Value / 100)
    End Sub

    Private Sub Txt_Grammes_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Txt_Grammes.KeyPress
        ' KeyPress fires before the character is inserted, so the filtered KeyChar is what
        ' actually enters the box.
        e.KeyChar = RetourneCaractereNumericDecimal(e.KeyChar)
    End Sub

    ''' <summary>
    ''' Results are written from KeyUp, not TextChanged. Filling the sibling boxes by code therefore
    ''' does not run their own conversion, and the boxes never update each other in a loop. A box
    ''' converts only once the user has edited it: a Tab released in a box filled by code would
    ''' otherwise convert its rounded result back.
    ''' </summary>
    Private Sub Txt_Grammes_KeyUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Txt_Grammes.KeyUp
        'calcul des onces
        'pour que ça marche il faut que la textbox grammes ait le focus
        If Not Txt_Grammes.Focused Then
            ' pas de focus on nettoie
            Txt_Onces.Text = ""
            Txt_Kilogrammes.Text = ""
        ElseIf Txt_Grammes.Modified Then
            ' Clearing the text by hand also clears both results, so no stale conversion is left
            ' next to an empty box.
            If Txt_Grammes.Text = "" Then
                Txt_Onces.Text = ""
                Txt_Kilogrammes.Text = ""
            Else
                Try
                    ' One gram is 0.0352736 ounce. For example, 500 g gives 17.6368, shown as
                    ' "17.64". Format "0.00" rounds every result to two decimals, so 3 g appears
                    ' as "0.00" kg.
                    Txt_Onces.Text = Format((CDbl(Txt_Grammes.Text) * 0.0352736), "0.00")

                    Txt_Kilogrammes.Text = Format((CDbl(Txt_Grammes.Text) / 1000), "0.00")
                Catch icex As InvalidCastException

                    ' CDbl throws InvalidCastException when the text does not parse. The caret
                    ' position is saved so it can be put back after the text is rewritten.
                    Dim p As Integer = Txt_Grammes.SelectionStart
                    ' Because p is non-zero, the text holds at least one character, so the
                    ' Substring call below cannot receive a negative index.
                    If p <> 0 Then
                        ' Only the last character is checked. If it is a separator, it is removed,
                        ' so a repeated separator at the end of the box is undone.
                        If Txt_Grammes.Text.Substring(Txt_Grammes.Text.Length - 1) = SeparateurDecimal Then
                            Txt_Grammes.Text = Microsoft.VisualBasic.Left(Txt_Grammes.Text, Txt_Grammes.Text.Length - 1)
                        End If
                    End If
                    ' Assigning Text moves the caret, so the saved position is restored to let
                    ' typing continue where it was.
                    Txt_Grammes.SelectionStart = p

                End Try

            End If
        End If

    End Sub

    Private Sub Txt_Kilogrammes_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Txt_Kilogrammes.KeyPress
        e.KeyChar = RetourneCaractereNumericDecimal(e.KeyChar)
    End Sub

    ''' <summary>
    ''' Same pattern as the grams handler, driven by the kilograms box.
    ''' </summary>
    Private Sub Txt_Kilogrammes_KeyUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Txt_Kilogrammes.KeyUp
        'calcul des onces
        'pour que ça marche il faut que la textbox kilogrammes ait le focus
        If Not Txt_Kilogrammes.Focused Then
            ' pas de focus on nettoie

            Txt_Onces.Text = ""
            Txt_Grammes.Text = ""
        ElseIf Txt_Kilogrammes.Modified Then
            If Txt_Kilogrammes.Text = "" Then
                Txt_Onces.Text = ""
                Txt_Grammes.Text = ""
            Else
                Try
                    ' One kilogram is 35.2736 ounces and 1000 grams. For example, 1.5 kg gives
                    ' "52.91" oz and "1500.00" g.
                    Txt_Onces.Text = Format((CDbl(Txt_Kilogrammes.Text) * 35.2736), "0.00")

                    Txt_Grammes.Text = Format((CDbl(Txt_Kilogrammes.Text) * 1000), "0.00")
                Catch icex As InvalidCastException
                    ' Same recovery as the other boxes: a trailing separator that breaks parsing
                    ' is removed and the caret is put back.
                    Dim p As Integer = Txt_Kilogrammes.SelectionStart
                    If p <> 0 Then
                        If Txt_Kilogrammes.Text.Substring(Txt_Kilogrammes.Text.Length - 1) = SeparateurDecimal Then
                            Txt_Kilogrammes.Text = Microsoft.VisualBasic.Left(Txt_Kilogrammes.Text, Txt_Kilogrammes.Text.Length - 1)
                        End If
                    End If
                    Txt_Kilogrammes.SelectionStart = p
                End Try
            End If
        End If

    End Sub

    Private Sub Txt_Onces_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Txt_Onces.KeyPress
        e.KeyChar = RetourneCaractereNumericDecimal(e.KeyChar)
    End Sub

    ''' <summary>
    ''' Same pattern, driven by the ounces box.
    ''' </summary>
    Private Sub Txt_Onces_KeyUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Txt_Onces.KeyUp
        'calcul des grammes
        'pour que ça marche il faut que la textbox onces ait le focus
        If Not Txt_Onces.Focused Then
            ' pas de focus on nettoie
            Txt_Grammes.Text = ""
            Txt_Kilogrammes.Text = ""
        ElseIf Txt_Onces.Modified Then
            If Txt_Onces.Text = "" Then
                Txt_Kilogrammes.Text = ""
                Txt_Grammes.Text = ""
            Else
                Try
                    ' One ounce is taken as 28.349 g and 0.028349 kg. For example, 2 oz gives
                    ' 56.698, shown as "56.70" g, and 0.056698, shown as "0.06" kg.
                    Txt_Grammes.Text = Format((CDbl(Txt_Onces.Text) * 28.349), "0.00")

                    Txt_Kilogrammes.Text = Format((CDbl(Txt_Onces.Text) * 0.028349), "0.00")
                Catch icex As InvalidCastException

                    Dim p As Integer = Txt_Onces.SelectionStart
                    If p <> 0 Then
                        If Txt_Onces.Text.Substring(Txt_Onces.Text.Length - 1) = SeparateurDecimal Then
                            Txt_Onces.Text = Microsoft.VisualBasic.Left(Txt_Onces.Text, Txt_Onces.Text.Length - 1)
                        End If
                    End If
                    Txt_Onces.SelectionStart = p
                End Try

            End If
        End If

    End Sub

    Private Sub Txt_Centimetres_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Txt_Centimetres.KeyPress
        e.KeyChar = RetourneCaractereNumericDecimal(e.KeyChar)
    End Sub

    ''' <summary>
    ''' Same pattern for lengths, driven by the centimetres box.
    ''' </summary>
    Private Sub Txt_Centimetres_KeyUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Txt_Centimetres.KeyUp
        'calcul des pouces
        'pour que ça marche il faut que la textbox centimetres ait le focus
        If Not Txt_Centimetres.Focused Then
            ' pas de focus on nettoie
            Txt_Pouces.Text = ""
            Txt_Metres.Text = ""
        ElseIf Txt_Centimetres.Modified Then
            If Txt_Centimetres.Text = "" Then
                Txt_Pouces.Text = ""
                Txt_Metres.Text = ""
            Else
                Try
                    ' One centimetre is 0.3937 inch. For example, 30 cm gives 11.811, shown as
                    ' "11.81", and 30 / 100 gives "0.30" m.
                    Txt_Pouces.Text = Format((CDbl(Txt_Centimetres.Text) * 0.3937), "0.00")

                    Txt_Metres.Text = Format((CDbl(Txt_Centimetres.Text) / 100), "0.00")
                Catch icex As InvalidCastException

                    Dim p As Integer = Txt_Centimetres.SelectionStart
                    If p <> 0 Then
                        If Txt_Centimetres.Text.Substring(Txt_Centimetres.Text.Length - 1) = SeparateurDecimal Then
                            Txt_Centimetres.Text = Microsoft.VisualBasic.Left(Txt_Centimetres.Text, Txt_Centimetres.Text.Length - 1)
                        End If
                    End If
                    Txt_Centimetres.SelectionStart = p
                End Try
            End If
        End If
    End Sub

    Private Sub Txt_Pouces_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Txt_Pouces.KeyPress
        e.KeyChar = RetourneCaractereNumericDecimal(e.KeyChar)
    End Sub

    ''' <summary>
    ''' Driven by the inches box; it fills centimetres and metres.
    ''' </summary>
    Private Sub Txt_Pouces_KeyUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Txt_Pouces.KeyUp
        'calcul des centimetres
        'pour que ça marche il faut que la textbox pouces ait le focus
        If Not Txt_Pouces.Focused Then
            ' pas de focus on nettoie
            Txt_Centimetres.Text = ""
            Txt_Metres.Text = ""
        ElseIf Txt_Pouces.Modified Then
            If Txt_Pouces.Text = "" Then
                Txt_Centimetres.Text = ""
                Txt_Metres.Text = ""
            Else
                Try
                    ' One inch is 2.54 cm and 0.0254 m. For example, 12 in gives "30.48" cm, while
                    ' 0.3048 m rounds to "0.30".
                    Txt_Centimetres.Text = Format((CDbl(Txt_Pouces.Text) * 2.54), "0.00")

                    Txt_Metres.Text = Format((CDbl(Txt_Pouces.Text) * 0.0254), "0.00")
                Catch icex As InvalidCastException
                    Dim p As Integer = Txt_Pouces.SelectionStart
                    If p <> 0 Then
                        If Txt_Pouces.Text.Substring(Txt_Pouces.Text.Length - 1) = SeparateurDecimal Then
                            Txt_Pouces.Text = Microsoft.VisualBasic.Left(Txt_Pouces.Text, Txt_Pouces.Text.Length - 1)
                        End If
                    End If
                    Txt_Pouces.SelectionStart = p
                End Try

            End If
        End If
    End Sub

    Private Sub Txt_Metres_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Txt_Metres.KeyPress
        e.KeyChar = RetourneCaractereNumericDecimal(e.KeyChar)
    End Sub

    ''' <summary>
    ''' Driven by the metres box; it fills inches and centimetres.
    ''' </summary>
    Private Sub Txt_Metres_KeyUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Txt_Metres.KeyUp
        'calcul des centimetres et pouces
        'pour que ça marche il faut que la textbox metres ait le focus
        If Not Txt_Metres.Focused Then
            ' pas de focus on nettoie
            Txt_Pouces.Text = ""
            Txt_Centimetres.Text = ""
        ElseIf Txt_Metres.Modified Then
            If Txt_Metres.Text = "" Then
                Txt_Centimetres.Text = ""
                Txt_Pouces.Text = ""
            Else
                Try
                    ' One metre is 39.37 inches. For example, 1.2 m gives 47.244, shown as
                    ' "47.24", and "120.00" cm.
                    Txt_Pouces.Text = Format((CDbl(Txt_Metres.Text) * 39.37), "0.00")

                    Txt_Centimetres.Text = Format((CDbl(Txt_Metres.Text) * 100), "0.00")
                Catch icex As InvalidCastException
                    Dim p As Integer = Txt_Metres.SelectionStart
                    If p <> 0 Then
                        If Txt_Metres.Text.Substring(Txt_Metres.Text.Length - 1) = SeparateurDecimal Then
                            Txt_Metres.Text = Microsoft.VisualBasic.Left(Txt_Metres.Text, Txt_Metres.Text.Length - 1)
                        End If
                    End If
                    Txt_Metres.SelectionStart = p
                End Try

            End If
        End If
    End Sub

    Private Sub Txt_PoucesCarre_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Txt_PoucesCarre.KeyPress
        e.KeyChar = RetourneCaractereNumericDecimal(e.KeyChar)
    End Sub

    ''' <summary>
    ''' Area pair with a single partner box: square inches to square decimetres.
    ''' </summary>
    Private Sub Txt_PoucesCarre_KeyUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Txt_PoucesCarre.KeyUp
        'calcul des dmCarre
        'pour que ça marche il faut que la textbox PoucesCarre ait le focus
        If Not Txt_PoucesCarre.Focused Then
            ' pas de focus on nettoie
            Txt_dmCarre.Text = ""
        ElseIf Txt_PoucesCarre.Modified Then
            If Txt_PoucesCarre.Text = "" Then
                Txt_dmCarre.Text = ""
            Else
                Try
                    ' One square inch is 6.4516 cm², which is 0.064516 dm². For example, 100 gives
                    ' 6.4516, shown as "6.45".
                    Txt_dmCarre.Text = Format((CDbl(Txt_PoucesCarre.Text) * 0.064516), "0.00")
                Catch icex As InvalidCastException
                    Dim p As Integer = Txt_PoucesCarre.SelectionStart
                    If p <> 0 Then
                        If Txt_PoucesCarre.Text.Substring(Txt_PoucesCarre.Text.Length - 1) = SeparateurDecimal Then
                            Txt_PoucesCarre.Text = Microsoft.VisualBasic.Left(Txt_PoucesCarre.Text, Txt_PoucesCarre.Text.Length - 1)
                        End If
                    End If
                    Txt_PoucesCarre.SelectionStart = p
                End Try

            End If
        End If
    End Sub

    Private Sub Txt_dmCarre_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Txt_dmCarre.KeyPress
        e.KeyChar = RetourneCaractereNumericDecimal(e.KeyChar)
    End Sub

    ''' <summary>
    ''' Reverse of the square-inch handler, using the same factor.
    ''' </summary>
    Private Sub Txt_dmCarre_KeyUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Txt_dmCarre.KeyUp
        'calcul des PoucesCarre
        'pour que ça marche il faut que la textbox dmCarre ait le focus
        If Not Txt_dmCarre.Focused Then
            ' pas de focus on nettoie
            Txt_PoucesCarre.Text = ""
        ElseIf Txt_dmCarre.Modified Then
            If Txt_dmCarre.Text = "" Then
                Txt_PoucesCarre.Text = ""
            Else
                Try
                    ' Dividing by the same factor keeps the two directions consistent. For
                    ' example, 10 dm² gives 155.0003..., shown as "155.00".
                    Txt_PoucesCarre.Text = Format((CDbl(Txt_dmCarre.Text) / 0.064516), "0.00")
                Catch icex As InvalidCastException
                    Dim p As Integer = Txt_dmCarre.SelectionStart
                    If p <> 0 Then
                        If Txt_dmCarre.Text.Substring(Txt_dmCarre.Text.Length - 1) = SeparateurDecimal Then
                            Txt_dmCarre.Text = Microsoft.VisualBasic.Left(Txt_dmCarre.Text, Txt_dmCarre.Text.Length - 1)
                        End If
                    End If
                    Txt_dmCarre.SelectionStart = p
                End Try

            End If
        End If
    End Sub

    Private Sub Txt_OncesPoucesCarre_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Txt_OncesPoucesCarre.KeyPress
        e.KeyChar = RetourneCaractereNumericDecimal(e.KeyChar)
    End Sub

    ''' <summary>
    ''' Paper-weight pair with a single partner box, using the factor given in the comment below.
    ''' </summary>
    Private Sub Txt_OncesPoucesCarre_KeyUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Txt_OncesPoucesCarre.KeyUp
        'calcul des GrammesDmCarre
        'pour que ça marche il faut que la textbox OncesPoucesCarre ait le focus
        If Not Txt_OncesPoucesCarre.Focused Then
            ' pas de focus on nettoie
            Txt_GrammesDmCarre.Text = ""
        ElseIf Txt_OncesPoucesCarre.Modified Then
            If Txt_OncesPoucesCarre.Text = "" Then
                Txt_GrammesDmCarre.Text = ""
            Else
                'Pour convertir le papier en g/dm²
                'prendre le grammage du papier en oz/ft²
                '(valeur exprimée sur l'étiquette)
                'et multiplier par 3,0515.
                Try
                    ' For example, 2 gives 6.103, shown as "6.10".
                    Txt_GrammesDmCarre.Text = Format((CDbl(Txt_OncesPoucesCarre.Text) * 3.0515), "0.00")
                Catch icex As InvalidCastException
                    Dim p As Integer = Txt_OncesPoucesCarre.SelectionStart
                    If p <> 0 Then
                        If Txt_OncesPoucesCarre.Text.Substring(Txt_OncesPoucesCarre.Text.Length - 1) = SeparateurDecimal Then
                            Txt_OncesPoucesCarre.Text = Microsoft.VisualBasic.Left(Txt_OncesPoucesCarre.Text, Txt_OncesPoucesCarre.Text.Length - 1)
                        End If
                    End If
                    Txt_OncesPoucesCarre.SelectionStart = p
                End Try
            End If
        End If
    End Sub

    Private Sub Txt_GrammesDmCarre_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Txt_GrammesDmCarre.KeyPress
        e.KeyChar = RetourneCaractereNumericDecimal(e.KeyChar)
    End Sub

    ''' <summary>
    ''' Reverse of the paper-weight conversion above.
    ''' </summary>
    Private Sub Txt_GrammesDmCarre_KeyUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Txt_GrammesDmCarre.KeyUp
        'calcul des OncesPoucesCarre
        'pour que ça marche il faut que la textbox GrammesDmCarre ait le focus
        If Not Txt_GrammesDmCarre.Focused Then
            ' pas de focus on nettoie
            Txt_OncesPoucesCarre.Text = ""
        ElseIf Txt_GrammesDmCarre.Modified Then
            If Txt_GrammesDmCarre.Text = "" Then
                Txt_OncesPoucesCarre.Text = ""
            Else
                Try
                    ' Division by the same 3.0515. For example, 6.1 gives 1.99902..., shown as
                    ' "2.00".
                    Txt_OncesPoucesCarre.Text = Format((CDbl(Txt_GrammesDmCarre.Text) / 3.0515), "0.00")
                Catch icex As InvalidCastException
                    Dim p As Integer = Txt_GrammesDmCarre.SelectionStart
                    If p <> 0 Then
                        If Txt_GrammesDmCarre.Text.Substring(Txt_GrammesDmCarre.Text.Length - 1) = SeparateurDecimal Then
                            Txt_GrammesDmCarre.Text = Microsoft.VisualBasic.Left(Txt_GrammesDmCarre.Text, Txt_GrammesDmCarre.Text.Length - 1)
                        End If
                    End If
                    Txt_GrammesDmCarre.SelectionStart = p
                End Try
            End If
        End If
    End Sub

    Private Sub Txt_Envergure_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Txt_Envergure.KeyPress
        e.KeyChar = RetourneCaractereNumericDecimal(e.KeyChar)
    End Sub

    ''' <summary>
    ''' Unlike the unit boxes, the three wing handlers check neither focus nor Modified, so they
    ''' recompute on every key release. This cannot loop, because they write only to Txt_Allongement
    ''' and Txt_ChargeAlaire, which have no handlers here.
    ''' </summary>
    Private Sub Txt_Envergure_KeyUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Txt_Envergure.KeyUp
        'faire le calcul d'allongement
        'il faut avoir la surface avant
        Try
            ' This check does not stop the method. When the surface is filled, an empty span still
            ' reaches the conversion below, and the failed conversion lands in the catch with p at
            ' 0, which leaves the text alone.
            If Txt_Envergure.Text = "" Then
                Txt_Allongement.Text = ""
            End If

            If Txt_Surface.Text <> "" Then
                ' Assigning text to a Single converts it implicitly with the current culture. Text
                ' that cannot be parsed raises the InvalidCastException handled below.
                Dim Allongement As Single = Txt_Envergure.Text
                Dim Surface As Single = Txt_Surface.Text
                Allongement = Allongement * Allongement
                Allongement = Allongement / 100
                ' Span squared, divided by 100, divided by surface. For example, a span of 150
                ' gives 22500, then 225, and with a surface of 30 the ratio is "7.50".
                Allongement = Allongement / Surface

                Txt_Allongement.Text = Format(Allongement, "0.00")
            End If

        Catch icex As InvalidCastException
            ' Same trailing-separator recovery as the unit boxes. Here the p <> 0 guard is what
            ' keeps Substring safe, since this path does not check that the text is non-empty.
            Dim p As Integer = Txt_Envergure.SelectionStart
            If p <> 0 Then
                If Txt_Envergure.Text.Substring(Txt_Envergure.Text.Length - 1) = SeparateurDecimal Then
                    Txt_Envergure.Text = Microsoft.VisualBasic.Left(Txt_Envergure.Text, Txt_Envergure.Text.Length - 1)
                End If
            End If
            Txt_Envergure.SelectionStart = p
        Catch ex As Exception
            ' on ne fait rien
        End Try
    End Sub

    Private Sub Txt_Masse_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Txt_Masse.KeyPress
        e.KeyChar = RetourneCaractereNumericDecimal(e.KeyChar)
    End Sub

    Private Sub Txt_Surface_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Txt_Surface.KeyPress
        e.KeyChar = RetourneCaractereNumericDecimal(e.KeyChar)
    End Sub

    ''' <summary>
    ''' Recomputes both the aspect ratio and the wing loading, because the surface is the divisor of
    ''' each.
    ''' </summary>
    Private Sub Txt_Surface_KeyUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Txt_Surface.KeyUp
        'faire le calcul d'allongement et charge alaire
        'il faut avoir la masse avant
        Try
            If Txt_Surface.Text = "" Then
                Txt_Allongement.Text = ""
                Txt_ChargeAlaire.Text = ""
            End If
            ' The aspect ratio uses the same formula as the span handler. Both results share one
            ' Try, so a failed conversion here also skips the wing loading below.
            If Txt_Envergure.Text <> "" Then
                Dim Allongement As Single = Txt_Envergure.Text
                Allongement = Allongement * Allongement
                Allongement = Allongement / 100
                Allongement = Allongement / CSng(Txt_Surface.Text)
                Txt_Allongement.Text = Format(Allongement, "0.00")
            End If
            If Txt_Masse.Text <> "" Then
                Dim ChargeAlaire As Single = Txt_Masse.Text
                ' Wing loading is mass divided by surface. For example, a mass of 600 on a surface
                ' of 30 gives "20.00".
                ChargeAlaire = ChargeAlaire / CSng(Txt_Surface.Text)
                Txt_ChargeAlaire.Text = Format(ChargeAlaire, "0.00")
            End If
        Catch icex As InvalidCastException
            Dim p As Integer = Txt_Surface.SelectionStart
            If p <> 0 Then
                If Txt_Surface.Text.Substring(Txt_Surface.Text.Length - 1) = SeparateurDecimal Then
                    Txt_Surface.Text = Microsoft.VisualBasic.Left(Txt_Surface.Text, Txt_Surface.Text.Length - 1)
                End If
            End If
            Txt_Surface.SelectionStart = p
        Catch ex As Exception
            ' on ne fait rien
        End Try
    End Sub

    ''' <summary>
    ''' Updates only the wing loading, since the mass plays no part in the aspect ratio.
    ''' </summary>
    Private Sub Txt_Masse_KeyUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Txt_Masse.KeyUp
        'faire le calcul de charge alaire
        'il faut avoir la surface avant
        Try
            If Txt_Masse.Text = "" Then
                Txt_ChargeAlaire.Text = ""
            End If

            If Txt_Surface.Text <> "" Then
                ' Like the span handler, an empty mass with a surface present reaches this
                ' conversion. The failure lands in the catch with p at 0, which changes nothing.
                Dim ChargeAlaire As Single = Txt_Masse.Text
                ChargeAlaire = ChargeAlaire / CSng(Txt_Surface.Text)

                Txt_ChargeAlaire.Text = Format(ChargeAlaire, "0.00")
            End If

        Catch icex As InvalidCastException
            ' Same trailing-separator recovery, applied to the mass box.
            Dim p As Integer = Txt_Masse.SelectionStart
            If p <> 0 Then
                If Txt_Masse.Text.Substring(Txt_Masse.Text.Length - 1) = SeparateurDecimal Then
                    Txt_Masse.Text = Microsoft.VisualBasic.Left(Txt_Masse.Text, Txt_Masse.Text.Length - 1)
                End If
            End If
            Txt_Masse.SelectionStart = p
        Catch ex As Exception
            ' on ne fait rien
        End Try
    End Sub


End Class
