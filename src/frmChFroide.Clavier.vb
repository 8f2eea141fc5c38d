' Sends the KeyPress event of each text box on the form to one shared helper, Gestion_Keypress,
' with the event arguments, the box itself and two Boolean flags, so keystroke handling lives in
' one place. The handlers differ only in those flags. Most boxes pass True then False. TxtVentNb,
' TxtPersoNb, TxtEclNb and TxtProdTotal pass True twice, and TxtTempProduitEntree and
' TxtProdTempCongel pass False twice. The class also releases its designer component container
' when the form is disposed.
Partial Public Class frmChFroide
    Inherits System.Windows.Forms.Form

    'Requise par le concepteur Windows Form

    Private Sub TxtPlafAire_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TxtPlafAire.KeyPress
        ' e is the same event-argument object the text box raised, so any change the helper makes
        ' to it, such as setting Handled, applies to this keystroke. A new box gets this treatment
        ' only if it has its own handler like this one, with its own Handles clause.
        Gestion_Keypress(e, TxtPlafAire, True, False)
    End Sub

    Private Sub TxtPlafTe_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TxtPlafTe.KeyPress
        Gestion_Keypress(e, TxtPlafTe, True, False)
    End Sub

    Private Sub TxtPlafU_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TxtPlafU.KeyPress
        Gestion_Keypress(e, TxtPlafU, True, False)
    End Sub

    Private Sub TxtSolAire_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TxtSolAire.KeyPress
        Gestion_Keypress(e, TxtSolAire, True, False)
    End Sub

    Private Sub TxtSolTe_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TxtSolTe.KeyPress
        Gestion_Keypress(e, TxtSolTe, True, False)
    End Sub

    Private Sub TxtSolU_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TxtSolU.KeyPress
        Gestion_Keypress(e, TxtSolU, True, False)
    End Sub

    Private Sub TxtVentRatio_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TxtVentRatio.KeyPress
        Gestion_Keypress(e, TxtVentRatio, True, False)
    End Sub

    Private Sub TxtVentNb_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TxtVentNb.KeyPress
        ' This call matches its neighbours except that the second flag is True. TxtPersoNb,
        ' TxtEclNb and TxtProdTotal pass the same True, True pair, so a box meant to behave like
        ' them must copy this exact pair.
        Gestion_Keypress(e, TxtVentNb, True, True)
    End Sub

    Private Sub TxtVentPu_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TxtVentPu.KeyPress
        Gestion_Keypress(e, TxtVentPu, True, False)
    End Sub

    Private Sub TxtPersoNb_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TxtPersoNb.KeyPress
        Gestion_Keypress(e, TxtPersoNb, True, True)
    End Sub

    Private Sub TxtPersoPu_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TxtPersoPu.KeyPress
        Gestion_Keypress(e, TxtPersoPu, True, False)
    End Sub

    Private Sub TxtPersoTemps_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TxtPersoTemps.KeyPress
        Gestion_Keypress(e, TxtPersoTemps, True, False)
    End Sub

    Private Sub TxtEclRatio_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TxtEclRatio.KeyPress
        Gestion_Keypress(e, TxtEclRatio, True, False)
    End Sub

    Private Sub TxtEclNb_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TxtEclNb.KeyPress
        Gestion_Keypress(e, TxtEclNb, True, True)
    End Sub

    Private Sub TxtEclPu_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TxtEclPu.KeyPress
        Gestion_Keypress(e, TxtEclPu, True, False)
    End Sub

    Private Sub TxtEclRatioTemp_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TxtEclRatioTemp.KeyPress
        Gestion_Keypress(e, TxtEclRatioTemp, True, False)
    End Sub

    Private Sub TxtEclTemp_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TxtEclTemp.KeyPress
        Gestion_Keypress(e, TxtEclTemp, True, False)
    End Sub

    Private Sub TxtMachinePt_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TxtMachinePt.KeyPress
        Gestion_Keypress(e, TxtMachinePt, True, False)
    End Sub

    Private Sub TxtMachineTemps_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TxtMachineTemps.KeyPress
        Gestion_Keypress(e, TxtMachineTemps, True, False)
    End Sub

    Private Sub TxtDegivragePu_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TxtDegivragePu.KeyPress
        Gestion_Keypress(e, TxtDegivragePu, True, False)
    End Sub

    Private Sub TxtDegivrageH_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TxtDegivrageH.KeyPress
        Gestion_Keypress(e, TxtDegivrageH, True, False)
    End Sub

    Private Sub TxtCordonPortePu_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TxtCordonPortePu.KeyPress
        Gestion_Keypress(e, TxtCordonPortePu, True, False)
    End Sub

    Private Sub TxtCordonPorteH_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TxtCordonPorteH.KeyPress
        Gestion_Keypress(e, TxtCordonPorteH, True, False)
    End Sub

    Private Sub TxtRubanClapetPu_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TxtRubanClapetPu.KeyPress
        Gestion_Keypress(e, TxtRubanClapetPu, True, False)
    End Sub

    Private Sub TxtRubanClapetH_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TxtRubanClapetH.KeyPress
        Gestion_Keypress(e, TxtRubanClapetH, True, False)
    End Sub

    Private Sub TxtCordonTuyauteriePu_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TxtCordonTuyauteriePu.KeyPress
        Gestion_Keypress(e, TxtCordonTuyauteriePu, True, False)
    End Sub

    Private Sub TxtCordonTuyauterieH_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TxtCordonTuyauterieH.KeyPress
        Gestion_Keypress(e, TxtCordonTuyauterieH, True, False)
    End Sub

    Private Sub TxtTempProduitEntree_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TxtTempProduitEntree.KeyPress
        ' Both flags are False here, while almost every other box passes True first.
        ' TxtProdTempCongel is the only other box with this pair, so the two are handled alike
        ' only while their flags stay identical.
        Gestion_Keypress(e, TxtTempProduitEntree, False, False)
    End Sub

    Private Sub TxtProdDensite_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TxtProdDensite.KeyPress
        Gestion_Keypress(e, TxtProdDensite, True, False)
    End Sub

    Private Sub TxtProdTempCongel_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TxtProdTempCongel.KeyPress
        Gestion_Keypress(e, TxtProdTempCongel, False, False)
    End Sub

    Private Sub TxtCpap_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TxtCpap.KeyPress
        Gestion_Keypress(e, TxtCpap, True, False)
    End Sub

    Private Sub TxtCpav_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TxtCpav.KeyPress
        Gestion_Keypress(e, TxtCpav, True, False)
    End Sub

    Private Sub Txtlc_KeyPress(sender As Object, e As KeyPressEventArgs) Handles Txtlc.KeyPress
        Gestion_Keypress(e, Txtlc, True, False)
    End Sub

    Private Sub Txtmprod_KeyPress(sender As Object, e As KeyPressEventArgs) Handles Txtmprod.KeyPress
        Gestion_Keypress(e, Txtmprod, True, False)
    End Sub

    Private Sub TxtProdTotal_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TxtProdTotal.KeyPress
        ' The control is passed by name rather than through sender, which ties each handler to one
        ' box. Adding another control to this Handles clause would still hand TxtProdTotal to the
        ' helper, not the box that raised the event.
        Gestion_Keypress(e, TxtProdTotal, True, True)
    End Sub

    'Form remplace la méthode Dispose pour nettoyer la liste des composants.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Try/Finally makes the base Form cleanup run even if disposing the component
        ' container throws.
        Try
            ' disposing is False when Dispose is reached from the finalizer, and the component
            ' container is then left alone. The Nothing check covers a form whose components field
            ' was never assigned.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

End Class
