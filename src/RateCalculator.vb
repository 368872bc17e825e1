' Works out a transport rate from a weight, a collection postcode, a delivery postcode and a
' hazardous flag. The result is not returned: CalculateRate writes it to the public Rate and
' Message fields, and callers read them after the call. The method first normalises the postcodes
' and checks them against a set of fixed-price routes. Any other route takes three database steps
' in order: a weight band ID, a zone found by trying shorter and shorter postcode prefixes, and a
' price for that band and zone.
Imports System.Data.SqlClient

Public Class RateCalculator
    ''' <summary>
    ''' Holds the result of the last CalculateRate call. Every failure path sets it to zero and puts
    ''' the reason in Message.
    ''' </summary>
    Public Rate As Integer = 0
    Public Message As String
    ''' <summary>
    ''' This is read-only and initialised to False, so none of the MsgBox tracing below runs unless
    ''' this initialiser is changed.
    ''' </summary>
    ReadOnly Debug As Boolean = False

    ''' <summary>
    ''' Only a Hazardous value of 1 adds a surcharge. Weight must be nonzero only on the
    ''' database-priced path, not on the fixed-price routes.
    ''' </summary>
    Public Sub CalculateRate(Weight As Integer, CollectPostcode As String, DeliverPostcode As String, Optional Hazardous As Integer = 0)
        Dim SqlConn As New SqlConnection(My.Settings.LiveConnectionString)
        Dim WeightID As Integer = 0
        Dim ZoneID As Integer = 0
        Dim TariffPrice As Object

        ' These copies have spaces removed and are upper-cased, so "ab1 2cd" compares as "AB12CD".
        ' A Nothing argument becomes an empty string.
        Dim CollectPostcode_ = If(CollectPostcode, "").Replace(" ", "").ToUpper()
        Dim DeliverPostcode_ = If(DeliverPostcode, "").Replace(" ", "").ToUpper()

        ' Rate is reset here so that a reused instance does not keep the previous call's result.
        Rate = 0
        'add in Hazardous costs
        If Hazardous = 1 Then
            ' The surcharge is set first so that the tariff price can later be added to it. The
            ' fixed-price branches below overwrite it instead.
            Rate = 15
            If Debug Then MsgBox("Hazardous:" & Hazardous & " Rate:" & Rate)
        End If

        ' This tests the raw arguments, so a postcode made only of spaces passes here but
        ' normalises to an empty string.
        If String.IsNullOrEmpty(CollectPostcode) Or String.IsNullOrEmpty(DeliverPostcode) Then
            Rate = 0
            Message = "Please make sure you pass in the Collection Postcode, and Delivery Postcode"
            Exit Sub
        Else
            If Debug Then
                MsgBox("Passed in params - Weight:" & Weight & " Collection Postcode:" & CollectPostcode & " Delivery Postcode:" & DeliverPostcode & " Hazardous:" & Hazardous)
            End If
        End If

        ' The fixed-price routes are tested in order, and the first match sets Rate outright with
        ' no database lookup.
        If CollectPostcode_ = "DN418DD" And DeliverPostcode_ = "KA269JN" And Weight = 27200 Then
            Rate = 535
            Message = "Special Job - pre-agreed fixed price"
            If Debug Then
                MsgBox("Special Job For Harlow Ingredients Ltd")
            End If
        ElseIf CollectPostcode_ = "DN418DD" And DeliverPostcode_ = "DN403JP" Or CollectPostcode_ = "DN403JP" And DeliverPostcode_ = "DN418DD" Or CollectPostcode_ = "DN403JS" And DeliverPostcode_ = "DN418DD" Or CollectPostcode_ = "DN418DD" And DeliverPostcode_ = "DN403JS" Then
            Rate = 50
            Message = "Shunt - pre-agreed fixed price"
            If Debug Then
                MsgBox("Shunt")
            End If
        ElseIf CollectPostcode_ = "DN418DD" And (DeliverPostcode_ = "DN402NT" Or DeliverPostcode_ = "DN403JP" Or DeliverPostcode_ = "DG98EL" Or DeliverPostcode_ = "DN402LZ" Or DeliverPostcode_ = "DN402LY" Or DeliverPostcode_ = "DN418DW") Then
            Rate = 40
            Message = "Shunt - pre-agreed fixed price"
            If Debug Then
                MsgBox("Shunt")
            End If
        ElseIf (CollectPostcode_ = "DN402NT" Or CollectPostcode_ = "DN403JP" Or CollectPostcode_ = "DG98EL" Or CollectPostcode_ = "DN402LZ" Or CollectPostcode_ = "DN402LY" Or CollectPostcode_ = "DN418DW") And DeliverPostcode_ = "DN418DD" Then
            Rate = 40
            Message = "Shunt - pre-agreed fixed price"
            If Debug Then
                MsgBox("Shunt")
            End If
        Else

            ' Only zero is rejected here; any other weight is left for the weight-band lookup to
            ' accept or refuse.
            If Weight = 0 Then
                Rate = 0
                Message = "Please make sure you pass in a Weight greater than zero"
                Exit Sub
            End If


            Try
            SqlConn.Open()
            Dim SqlCmd1 As SqlCommand = SqlConn.CreateCommand()

            SqlCmd1.CommandType = CommandType.StoredProcedure
            ' The same weight is passed as both bounds, so the procedure is asked for the band
            ' that contains this single value.
            SqlCmd1.Parameters.Add(New SqlParameter("@FromWeight", Weight))
            SqlCmd1.Parameters.Add(New SqlParameter("@ToWeight", Weight))
            SqlCmd1.CommandText = "Select_BringTransafe_Tariff_Weights"

            ' ExecuteScalar gives the first column of the first row, or Nothing when there are no
            ' rows. CInt turns Nothing into 0, which the WeightID check below reports.
            Dim weightIdResult As Object = SqlCmd1.ExecuteScalar()

                WeightID = CInt(weightIdResult)
                If Debug Then MsgBox("Weight ID:" & weightIdResult)
            Catch ex As Exception
                SqlConn.Close()
                Rate = 0
                Message = ex.Message
                Exit Sub
            End Try

            SqlConn.Close()

            If WeightID = 0 Then
                Rate = 0
                Message = "Weight invalid - must be greater than 0 and be no more than a full load"
                Exit Sub
            End If

            Dim PostcodeTableToUse As String = ""
            Dim StoredProcedureToUse As String = ""
            Dim PostcodeToUse As String = ""


            ' When the delivery postcode is in this list, the price is looked up by the collection
            ' postcode and its procedure. Otherwise the delivery postcode and the delivery
            ' procedure are used.
            Select Case DeliverPostcode_
                Case "DN418DD", "DN402NT", "DN403JP", "DG98EL", "DN402LZ", "DN402LY", "DN403JS"
                    PostcodeTableToUse = "Collection"
                    StoredProcedureToUse = "Select_BringTransafe_Tariff_Collection_Price"
                    PostcodeToUse = CollectPostcode_
                Case Else
                    PostcodeTableToUse = "Delivery"
                    StoredProcedureToUse = "Select_BringTransafe_Tariff_Delivery_Price"
                    PostcodeToUse = DeliverPostcode_
            End Select

            Dim ZoneIDFound As Boolean = False

            Dim PostcodeToSearchBy As String

            ' This sets the first prefix to try: "AB123CD" (7 characters) gives "AB12", and
            ' "AB12CD" gives "AB1".
            If PostcodeToUse.Length = 7 Then
                PostcodeToSearchBy = PostcodeToUse.Substring(0, 4)
            Else
                PostcodeToSearchBy = PostcodeToUse.Substring(0, 3)
            End If

            'loop through and reduce string by one character each time until we find a rate based on the Postcode
            Try
                Dim RateFound As Boolean = False
                ' Each pass queries the current prefix and then drops its last character. "AB12"
                ' is tried as "AB12", "AB1", "AB", "A", and when the prefix is empty the method
                ' ends with the no-rate message.
                While RateFound = False
                    If Debug Then
                        MsgBox("Going through loop using " & PostcodeToSearchBy)
                    End If
                    If PostcodeToSearchBy.Length > 0 Then
                        SqlConn.Open()
                        Dim SqlCmd2 As SqlCommand = SqlConn.CreateCommand()
                        Dim SqlReader2

                        SqlCmd2.CommandType = CommandType.StoredProcedure
                        SqlCmd2.Parameters.Add(New SqlParameter("@Postcode", PostcodeToSearchBy))
                        SqlCmd2.CommandText = "Select_BringTransafe_Tariff_Postcode_Zone"

                        SqlReader2 = SqlCmd2.ExecuteReader

                        While SqlReader2.Read()
                            ' Rows with an empty Zone are skipped. If several rows have a zone,
                            ' the last one read wins.
                            If SqlReader2("Zone").ToString.Length > 0 Then
                                RateFound = True
                                ZoneID = SqlReader2("Zone")
                                ZoneIDFound = True
                                If Debug Then
                                    MsgBox("Found rate based on " & PostcodeToSearchBy)
                                End If
                            End If
                        End While

                        PostcodeToSearchBy = PostcodeToSearchBy.Substring(0, PostcodeToSearchBy.Length - 1)

                        SqlConn.Close()
                    Else
                        RateFound = True
                        Rate = 0
                        Message = "No rate found based on Postcode"
                        Exit Sub
                    End If
                End While
            Catch ex As Exception
                SqlConn.Close()
                Rate = 0
                Message = ex.Message
            End Try

            ' The price is looked up only when a zone was found. If the zone loop ended in an
            ' exception, ZoneIDFound stays False and Message holds that exception's text.
            If ZoneIDFound Then

                If Debug Then
                    MsgBox("Table to use:" & PostcodeTableToUse & " - procedure to use:" & StoredProcedureToUse)
                End If

                SqlConn.Open()
                Dim SqlCmd3 As SqlCommand = SqlConn.CreateCommand()

                SqlCmd3.CommandType = CommandType.StoredProcedure
                SqlCmd3.Parameters.Add(New SqlParameter("@WeightID", WeightID))
                SqlCmd3.Parameters.Add(New SqlParameter("@ZoneID", ZoneID))
                SqlCmd3.CommandText = StoredProcedureToUse

                Try
                    TariffPrice = SqlCmd3.ExecuteScalar()
                    ' The price is added rather than assigned, so a hazardous job with a tariff of
                    ' 120 ends at 135.
                    Rate += TariffPrice
                    Message = "Successfully found the tariff based on Weight ID:" & WeightID & " and Zone ID:" & ZoneID
                    If Debug Then
                        MsgBox("Tariff Price:" & Rate)
                    End If
                Catch ex As Exception
                    SqlConn.Close()
                    Rate = 0
                    Message = ex.Message
                End Try

            End If

            ' This closes the connection opened for the price lookup.
            SqlConn.Close()

            If Debug Then
                MsgBox("Final postcode:" & PostcodeToUse)
            End If

        End If

    End Sub

End Class
