' Fills cascading dropdowns for two parallel item entries, the S-prefixed and D-prefixed controls,
' from the stockdbf table through the shared ADODB connection Conn. Choosing a size loads the
' distinct colors for that item code and size. Choosing a color loads the distinct MRP values for
' that code, size and color. Each handler selects the first entry it loads, so changing a size
' runs the color handler in turn and one pick refreshes both lists.
Imports UserLabel.UserLabel
Imports ADODB

Partial Public Class ProductionAdv
    Inherits System.Windows.Forms.Form

    Private Sub TxtSITemSize_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtSITemSize.SelectedIndexChanged
        ' Clearing first stops colors of the previous size from lingering, and leaves the list
        ' empty if the query finds nothing.
        TxtSITemColor.Items.Clear()

        Dim rs As New ADODB.Recordset
        With rs
            ' Single quotes in the typed text are doubled so they stay inside the SQL string
            ' literals, and the static cursor lets RecordCount give the row count for the loop.
            .Open("Select distinct stockcolor from stockdbf where stockcode='" & Replace(TxtSITemName.Text, "'", "''") & "' and stocksize='" & Replace(TxtSITemSize.Text, "'", "''") & "'", Conn, CursorTypeEnum.adOpenStatic, LockTypeEnum.adLockOptimistic)
            If .RecordCount > 0 Then
                .MoveFirst()
                For Cntr As Integer = 0 To .RecordCount - 1
                    TxtSITemColor.Items.Add(.Fields("stockcolor").Value)
                    .MoveNext()
                Next
            End If
            .Close()
            If TxtSITemColor.Items.Count > 0 Then
                ' Setting index 0 on the freshly cleared list raises
                ' TxtSITemColor_SelectedIndexChanged, which loads the prices for this color.
                TxtSITemColor.SelectedIndex = 0
            End If
        End With
    End Sub

    Private Sub TxtDItemSize_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtDItemSize.SelectedIndexChanged
        TxtDItemColor.Items.Clear()

        Dim rs As New ADODB.Recordset
        With rs
            .Open("Select distinct stockcolor from stockdbf where stockcode='" & Replace(TxtDItemName.Text, "'", "''") & "' and stocksize='" & Replace(TxtDItemSize.Text, "'", "''") & "'", Conn, CursorTypeEnum.adOpenStatic, LockTypeEnum.adLockOptimistic)
            If .RecordCount > 0 Then
                .MoveFirst()
                For Cntr As Integer = 0 To .RecordCount - 1
                    TxtDItemColor.Items.Add(.Fields("stockcolor").Value)
                    .MoveNext()
                Next
            End If
            .Close()
            If TxtDItemColor.Items.Count > 0 Then
                ' As on the S side, picking the first color triggers
                ' TxtDItemColor_SelectedIndexChanged to load the D-side prices.
                TxtDItemColor.SelectedIndex = 0
            End If
        End With
    End Sub

    Private Sub TxtSITemColor_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtSITemColor.SelectedIndexChanged
        TxtSMRP.Items.Clear()

        Dim rs As New ADODB.Recordset
        With rs
            .Open("Select distinct stockmrp from stockdbf where stockcode='" & Replace(TxtSITemName.Text, "'", "''") & "' and stocksize='" & Replace(TxtSITemSize.Text, "'", "''") & "' and stockcolor='" & Replace(TxtSITemColor.Text, "'", "''") & "'", Conn, CursorTypeEnum.adOpenStatic, LockTypeEnum.adLockOptimistic)
            If .RecordCount > 0 Then
                .MoveFirst()
                For Cntr As Integer = 0 To .RecordCount - 1
                    ' Prices are shown with two decimals and no digit grouping, so 1250.5 becomes
                    ' 1250.50.
                    TxtSMRP.Items.Add(FormatNumber(.Fields("stockmrp").Value, 2, , , TriState.False))
                    .MoveNext()
                Next
            End If
            .Close()
            If TxtSMRP.Items.Count > 0 Then
                TxtSMRP.SelectedIndex = 0
            Else
                ' When no price matches, 0.00 is added and shown so the price field is never
                ' blank.
                TxtSMRP.Items.Add("0.00")
                TxtSMRP.Text = "0.00"
            End If
        End With
    End Sub

    Private Sub TxtDItemColor_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtDItemColor.SelectedIndexChanged
        TxtDMRP.Items.Clear()

        Dim rs As New ADODB.Recordset
        With rs
            .Open("Select distinct stockmrp from stockdbf where stockcode='" & Replace(TxtDItemName.Text, "'", "''") & "' and stocksize='" & Replace(TxtDItemSize.Text, "'", "''") & "' and stockcolor='" & Replace(TxtDItemColor.Text, "'", "''") & "'", Conn, CursorTypeEnum.adOpenStatic, LockTypeEnum.adLockOptimistic)
            If .RecordCount > 0 Then
                .MoveFirst()
                For Cntr As Integer = 0 To .RecordCount - 1
                    TxtDMRP.Items.Add(FormatNumber(.Fields("stockmrp").Value, 2, , , TriState.False))
                    .MoveNext()
                Next
            End If
            .Close()
            If TxtDMRP.Items.Count > 0 Then
                TxtDMRP.SelectedIndex = 0
            Else
                ' Same fallback as the S side, so the D price also shows 0.00 when nothing
                ' matches.
                TxtDMRP.Items.Add("0.00")
                TxtDMRP.Text = "0.00"
            End If
        End With
    End Sub

End Class
