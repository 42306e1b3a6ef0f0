' Stand-in for the maker's cspModComSpread library: SpreadSetCursor gives every Spread grid of a form the
' arrow cursor. Written for jalveNex from its caller, not the maker's code.
Namespace cspModComSpread

    Public Module modComSpread

        Public Sub SpreadSetCursor(form As Form)
            SetCursor(form.Controls)
        End Sub

        Private Sub SetCursor(controls As Control.ControlCollection)
            For Each ctl As Control In controls
                If TypeOf ctl Is FarPoint.Win.Spread.FpSpread Then ctl.Cursor = Cursors.Arrow
                SetCursor(ctl.Controls)
            Next
        End Sub
    End Module
End Namespace
