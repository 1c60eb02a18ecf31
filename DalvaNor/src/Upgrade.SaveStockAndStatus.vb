' Adds a stock record, keeps the item, size and colour lookup tables in step with it, and makes a
' status label flash. SaveStock returns False when stockdbf already holds a row with the same
' code, size, colour and MRP. Otherwise it inserts the row and adds any missing lookup entries,
' matching each on the name with spaces removed. Every query uses Conn and one recordset, which is
' closed before each reopen.
Imports ADODB.CursorTypeEnum
Imports ADODB.LockTypeEnum
Imports System.Drawing.Text
Partial Public Class Upgrade
    Inherits System.Windows.Forms.Form

    Friend WithEvents TxtUpdateStatus As System.Windows.Forms.Label

    ''' <summary>
    ''' Returns True only when a new stockdbf row was written. Quantity and rate also fill the
    ''' opening quantity and the opening purchase and sales rates.
    ''' </summary>
    Function SaveStock(ByVal txtstockcode As String, ByVal txtsize As String, ByVal txtcolor As String, ByVal txtstockMrp As Double, ByVal txtqty As Double, ByVal txtrate As Double, ByVal txtstockgroup As String, ByVal txtvat As Double, ByVal txtwrp As Double, ByVal txtdrp As Double) As Boolean
        Dim RsUpdate As New ADODB.Recordset
        ' Single quotes are doubled, so O'Neil becomes O''Neil inside the literal. The MRP is
        ' appended unquoted as a number.
        RsUpdate.Open("Select * from stockdbf  where stockcode='" & Replace(txtstockcode, "'", "''") & "' and stocksize='" & Replace(txtsize, "'", "''") & "' and stockcolor='" & Replace(txtcolor, "'", "''") & "' and stockmrp=" & txtstockMrp, Conn, adOpenStatic, adLockOptimistic)
        If RsUpdate.RecordCount > 0 Then
            RsUpdate.Close()
            Return False
        Else
            RsUpdate.AddNew()
            RsUpdate("stockcode").Value = txtstockcode
            RsUpdate("stockname").Value = txtstockcode
            ' Stripping spaces turns "AB 12" into AB12, the same key the StockItems lookup below
            ' searches on.
            RsUpdate("tempstockcode").Value = Replace(txtstockcode, " ", "")
            RsUpdate("stockgroup").Value = txtstockgroup
            RsUpdate("stockcolor").Value = txtcolor
            RsUpdate("stocksize").Value = txtsize
            RsUpdate("stockmrp").Value = txtstockMrp
            RsUpdate("stockvat").Value = txtvat
            RsUpdate("stockqty").Value = txtqty
            RsUpdate("stockrate").Value = txtrate
            RsUpdate("StockSalesRate").Value = txtrate
            RsUpdate("stockopqty").Value = txtqty
            RsUpdate("stockoprate").Value = txtrate
            RsUpdate("StockopSalesRate").Value = txtrate
            RsUpdate("stockwrp").Value = txtwrp
            RsUpdate("stockdrp").Value = txtdrp
            RsUpdate.Update()
            RsUpdate.Close()

            RsUpdate.Open("Select * from StockItems  where StockTempName='" & Replace(Replace(txtstockcode, " ", ""), "'", "''") & "'", Conn, adOpenStatic, adLockOptimistic)
            ' An existing entry is left untouched. Only a missing name is inserted, with a zero
            ' sales margin.
            If RsUpdate.RecordCount > 0 Then
            Else
                RsUpdate.AddNew()
                RsUpdate("StockName").Value = txtstockcode
                RsUpdate("StockTempName").Value = Replace(txtstockcode, " ", "")
                RsUpdate("stocktext").Value = txtstockcode
                RsUpdate("StockGroup").Value = txtstockgroup
                RsUpdate("StockVat").Value = txtvat
                RsUpdate("SalesMargin").Value = 0
                RsUpdate.Update()
            End If
            RsUpdate.Close()

            ' Sizes and colours follow the same pattern: match on the space-free name and insert
            ' only when it is absent.
            RsUpdate.Open("Select * from StockItemsSize  where StockTempName='" & Replace(Replace(txtsize, " ", ""), "'", "''") & "'", Conn, adOpenStatic, adLockOptimistic)
            If RsUpdate.RecordCount > 0 Then
            Else
                RsUpdate.AddNew()
                RsUpdate("StockName").Value = txtsize
                RsUpdate("StockTempName").Value = Replace(txtsize, " ", "")
                RsUpdate.Update()
            End If
            RsUpdate.Close()

            RsUpdate.Open("Select * from StockItemColors  where StockTempName='" & Replace(Replace(txtcolor, " ", ""), "'", "''") & "'", Conn, adOpenStatic, adLockOptimistic)
            If RsUpdate.RecordCount > 0 Then
            Else
                RsUpdate.AddNew()
                RsUpdate("StockName").Value = txtcolor
                RsUpdate("StockTempName").Value = Replace(txtcolor, " ", "")
                RsUpdate.Update()
            End If
            RsUpdate.Close()
            Return True
        End If
    End Function

    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        ' Static locals persist across ticks, so both fonts are built once from the label's font
        ' name and then reused.
        Static bCount As Boolean = True
        Static fontLarge As Font = New Font(TxtUpdateStatus.Font.Name, 16, FontStyle.Bold)
        Static fontSmall As Font = New Font(TxtUpdateStatus.Font.Name, 12, FontStyle.Bold)
        ' The first tick shows 16-point red and the next 12-point green, alternating from then on.
        If bCount Then
            bCount = False
            TxtUpdateStatus.Font = fontLarge
            TxtUpdateStatus.ForeColor = Color.Red
        Else
            bCount = True
            TxtUpdateStatus.Font = fontSmall
            TxtUpdateStatus.ForeColor = Color.Green
        End If
    End Sub
End Class
