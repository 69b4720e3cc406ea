Imports System.Data.OleDb
Imports System
Imports System.Drawing.Printing
Partial Public Class Form_ADMIN
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Saves membership types with their monthly and weekly prices, field choices, camera, printer
    ''' and two CAMPO1 values to DATOS in one pass over conexion.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click


        ' The wait cursor is put back to Cursors.Default on each of the eight validation exits
        ' below and again at the end of the method, after the refresh.
        Me.Cursor = Cursors.WaitCursor
        ' The connection is opened before any check runs. That is why each validation exit below
        ' has to close it itself before leaving.
        conexion.Open()

        ' The updates run one at a time with no transaction. If one throws, the updates before it
        ' stay saved, the rest are skipped, and the error is only shown in a message box.
        Try
            ' Validation for membership slot 1. When the name box is empty, the check is skipped,
            ' but the update for row 1 further down still runs. It writes the empty name and
            ' whatever the monthly price box holds.
            If (TextBox_MEM1.Text <> "") Then


                ' Once a name is given, both the monthly price (TextBox_MEMC1) and the weekly
                ' price (TextBoxMEMS1) must be filled. Unlike OrElse, Or evaluates both
                ' comparisons, and the result is the same either way.
                If (TextBox_MEMC1.Text = "") Or (TextBoxMEMS1.Text = "") Then

                    ' Example: name "Basic", monthly "400" and weekly "" make the second
                    ' comparison true, so this message appears. Nothing has been written yet,
                    ' because every check comes before the first update.
                    MsgBox("¡Verifique! no puede dejar vacios los precios mensuales ni semanales.")
                    ' Exit Sub leaves the Try block, which has no Finally, so the Close after End
                    ' Try would not run. Closing here keeps the connection from still being open
                    ' on the next click, when Open would fail on an already open connection.
                    conexion.Close()
                    Me.Cursor = Cursors.Default
                    ' Leaving here also skips SetDefaultPrinter and actualiza_campos, so the typed
                    ' values stay on screen for correction.
                    Exit Sub



                End If
            End If
            ' Slots 2 to 8 repeat the same check against their own name, monthly and weekly boxes.
            ' The first incomplete slot found stops the method, and later slots are not checked.
            If (TextBox_MEM2.Text <> "") Then


                If (TextBox_MEMC2.Text = "") Or (TextBoxMEMS2.Text = "") Then

                    MsgBox("¡Verifique! no puede dejar vacios los precios mensuales ni semanales.")
                    conexion.Close()
                    Me.Cursor = Cursors.Default
                    Exit Sub



                End If

            End If
            If (TextBox_MEM3.Text <> "") Then


                If (TextBox_MEMC3.Text = "") Or (TextBoxMEMS3.Text = "") Then

                    MsgBox("¡Verifique! no puede dejar vacios los precios mensuales ni semanales.")
                    conexion.Close()
                    Me.Cursor = Cursors.Default
                    Exit Sub



                End If

            End If
            If (TextBox_MEM4.Text <> "") Then


                If (TextBox_MEMC4.Text = "") Or (TextBoxMEMS4.Text = "") Then

                    MsgBox("¡Verifique! no puede dejar vacios los precios mensuales ni semanales.")
                    conexion.Close()
                    Me.Cursor = Cursors.Default
                    Exit Sub



                End If

            End If
            If (TextBox_MEM5.Text <> "") Then


                If (TextBox_MEMC5.Text = "") Or (TextBoxMEMS5.Text = "") Then

                    MsgBox("¡Verifique! no puede dejar vacios los precios mensuales ni semanales.")
                    conexion.Close()
                    Me.Cursor = Cursors.Default
                    Exit Sub



                End If

            End If

            If (TextBox_MEM6.Text <> "") Then


                If (TextBox_MEMC6.Text = "") Or (TextBoxMEMS6.Text = "") Then

                    MsgBox("¡Verifique! no puede dejar vacios los precios mensuales ni semanales.")
                    conexion.Close()
                    Me.Cursor = Cursors.Default
                    Exit Sub



                End If

            End If
            If (TextBox_MEM7.Text <> "") Then


                If (TextBox_MEMC7.Text = "") Or (TextBoxMEMS7.Text = "") Then

                    MsgBox("¡Verifique! no puede dejar vacios los precios mensuales ni semanales.")
                    conexion.Close()
                    Me.Cursor = Cursors.Default
                    Exit Sub



                End If

            End If
            ' Slot 8 is the last check. Passing it means every slot that has a name also has both
            ' prices, and the writes start below.
            If (TextBox_MEM8.Text <> "") Then


                If (TextBox_MEMC8.Text = "") Or (TextBoxMEMS8.Text = "") Then

                    MsgBox("¡Verifique! no puede dejar vacios los precios mensuales ni semanales.")
                    conexion.Close()
                    Me.Cursor = Cursors.Default
                    Exit Sub



                End If

            End If

            ' Rows in DATOS are shared by several screens. Row 10 keeps the Combo_SELECCIONADO
            ' choice in T1, while Button3 writes DESCRIPCION, NOM_CORTO and PRECIO_ART of the same
            ' row for product 10. Each update names only its own columns, so these settings never
            ' overwrite one another.
            Dim comando00 As New OleDbCommand("update DATOS set T1 = ? where id = 10", conexion)
            ' Combo_SELECCIONADO.Text is the displayed text of the combo, so whatever is shown at
            ' the moment of the click is what gets stored in T1 of row 10.
            comando00.Parameters.AddWithValue("?", Combo_SELECCIONADO.Text)
            ' Each update below follows one pattern: build the command on the already open
            ' connection, bind values by position, and execute at once.
            Dim sql00 As Integer
            ' ExecuteNonQuery returns the number of rows changed. An update whose id row does not
            ' exist changes nothing and raises no error, because no row is ever inserted here.
            sql00 = comando00.ExecuteNonQuery()

            'TIPO MEMBRESIAS

            Dim comando01 As New OleDbCommand("update DATOS set TIPO_DE_CLIENTE = ?, PRECIO = ? where id = 1", conexion)
            ' OLE DB ignores parameter names and binds the "?" placeholders by position. The
            ' AddWithValue calls must follow the placeholder order: TIPO_DE_CLIENTE first, then
            ' PRECIO.
            comando01.Parameters.AddWithValue("?", TextBox_MEM1.Text)
            ' TextBox_MEMC1 supplies PRECIO of row 1. Its KeyPress filter lets only digits be
            ' typed, and when TextBox_MEM1 has text the check above guarantees the value is not
            ' empty.
            comando01.Parameters.AddWithValue("?", TextBox_MEMC1.Text)
            Dim sql01 As Integer
            sql01 = comando01.ExecuteNonQuery()

            ' Rows 2 to 8 take the same two columns, with form slot N going to id N. The ids are
            ' fixed in the SQL text rather than bound as parameters.
            Dim comando02 As New OleDbCommand("update DATOS set TIPO_DE_CLIENTE = ?, PRECIO = ? where id = 2", conexion)
            comando02.Parameters.AddWithValue("?", TextBox_MEM2.Text)
            comando02.Parameters.AddWithValue("?", TextBox_MEMC2.Text)
            Dim sql02 As Integer
            sql02 = comando02.ExecuteNonQuery()

            Dim comando03 As New OleDbCommand("update DATOS set TIPO_DE_CLIENTE = ?, PRECIO = ? where id = 3", conexion)
            comando03.Parameters.AddWithValue("?", TextBox_MEM3.Text)
            comando03.Parameters.AddWithValue("?", TextBox_MEMC3.Text)
            Dim sql03 As Integer
            sql03 = comando03.ExecuteNonQuery()

            Dim comando04 As New OleDbCommand("update DATOS set TIPO_DE_CLIENTE = ?, PRECIO = ? where id = 4", conexion)
            comando04.Parameters.AddWithValue("?", TextBox_MEM4.Text)
            comando04.Parameters.AddWithValue("?", TextBox_MEMC4.Text)
            Dim sql04 As Integer
            sql04 = comando04.ExecuteNonQuery()

            ' Row 5 also receives the camera value in T1 further down. This update sets only
            ' TIPO_DE_CLIENTE and PRECIO, so the two values share the row without touching each
            ' other.
            Dim comando05 As New OleDbCommand("update DATOS set TIPO_DE_CLIENTE = ?, PRECIO = ? where id = 5", conexion)
            comando05.Parameters.AddWithValue("?", TextBox_MEM5.Text)
            comando05.Parameters.AddWithValue("?", TextBox_MEMC5.Text)
            Dim sql05 As Integer
            sql05 = comando05.ExecuteNonQuery()

            ' Row 6 likewise holds the printer text in T1. This update leaves T1 as it is.
            Dim comando06 As New OleDbCommand("update DATOS set TIPO_DE_CLIENTE = ?, PRECIO = ? where id = 6", conexion)
            comando06.Parameters.AddWithValue("?", TextBox_MEM6.Text)
            comando06.Parameters.AddWithValue("?", TextBox_MEMC6.Text)
            Dim sql06 As Integer
            sql06 = comando06.ExecuteNonQuery()

            Dim comando07 As New OleDbCommand("update DATOS set TIPO_DE_CLIENTE = ?, PRECIO = ? where id = 7", conexion)
            comando07.Parameters.AddWithValue("?", TextBox_MEM7.Text)
            comando07.Parameters.AddWithValue("?", TextBox_MEMC7.Text)
            Dim sql07 As Integer
            sql07 = comando07.ExecuteNonQuery()

            ' Row 8 also gets ComboBox8's text in T1 later in this method. Here only the
            ' membership columns change.
            Dim comando08 As New OleDbCommand("update DATOS set TIPO_DE_CLIENTE = ?, PRECIO = ? where id = 8", conexion)
            comando08.Parameters.AddWithValue("?", TextBox_MEM8.Text)
            comando08.Parameters.AddWithValue("?", TextBox_MEMC8.Text)
            Dim sql08 As Integer
            sql08 = comando08.ExecuteNonQuery()

            ' Weekly prices go to rows 31 to 38, which is 30 above the monthly rows 1 to 8.
            ' TextBoxMEMS3 therefore pairs with TextBox_MEMC3 through ids 33 and 3. The field
            ' choices below land in T1 of the same rows 31 to 38.
            Dim comando31 As New OleDbCommand("update DATOS set PRECIO = ? where id = 31", conexion)
            ' Row 31 takes only PRECIO. TIPO_DE_CLIENTE of rows 31 to 38 is never written here, so
            ' a weekly price is linked to its membership name only through the offset of 30.
            comando31.Parameters.AddWithValue("?", TextBoxMEMS1.Text)
            Dim sql31 As Integer
            sql31 = comando31.ExecuteNonQuery()

            Dim comando32 As New OleDbCommand("update DATOS set PRECIO = ? where id = 32", conexion)
            comando32.Parameters.AddWithValue("?", TextBoxMEMS2.Text)
            Dim sql32 As Integer
            sql32 = comando32.ExecuteNonQuery()

            ' Example of the offset: slot 3's name and monthly price go to row 3, and this weekly
            ' price goes to row 33.
            Dim comando33 As New OleDbCommand("update DATOS set PRECIO = ? where id = 33", conexion)
            comando33.Parameters.AddWithValue("?", TextBoxMEMS3.Text)
            Dim sql33 As Integer
            sql33 = comando33.ExecuteNonQuery()

            Dim comando34 As New OleDbCommand("update DATOS set PRECIO = ? where id = 34", conexion)
            comando34.Parameters.AddWithValue("?", TextBoxMEMS4.Text)
            Dim sql34 As Integer
            sql34 = comando34.ExecuteNonQuery()

            Dim comando35 As New OleDbCommand("update DATOS set PRECIO = ? where id = 35", conexion)
            comando35.Parameters.AddWithValue("?", TextBoxMEMS5.Text)
            Dim sql35 As Integer
            sql35 = comando35.ExecuteNonQuery()

            Dim comando36 As New OleDbCommand("update DATOS set PRECIO = ? where id = 36", conexion)
            comando36.Parameters.AddWithValue("?", TextBoxMEMS6.Text)
            Dim sql36 As Integer
            sql36 = comando36.ExecuteNonQuery()

            Dim comando37 As New OleDbCommand("update DATOS set PRECIO = ? where id = 37", conexion)
            comando37.Parameters.AddWithValue("?", TextBoxMEMS7.Text)
            Dim sql37 As Integer
            sql37 = comando37.ExecuteNonQuery()

            ' Row 38 ends the weekly block. With eight name slots, the offset maps slot 8 to id
            ' 38.
            Dim comando38 As New OleDbCommand("update DATOS set PRECIO = ? where id = 38", conexion)
            comando38.Parameters.AddWithValue("?", TextBoxMEMS8.Text)
            Dim sql38 As Integer
            sql38 = comando38.ExecuteNonQuery()

            'CAMPOS
            Dim comando31C As New OleDbCommand("update DATOS set T1 = ? where id = 31", conexion)
            ' Field choices are saved for all eight slots, even when a slot's name is empty and
            ' the validation above skipped it.
            comando31C.Parameters.AddWithValue("?", ComboBoxID1.Text)
            Dim sql31C As Integer
            sql31C = comando31C.ExecuteNonQuery()

            Dim comando32C As New OleDbCommand("update DATOS set T1 = ? where id = 32", conexion)
            comando32C.Parameters.AddWithValue("?", ComboBoxID2.Text)
            Dim sql32C As Integer
            sql32C = comando32C.ExecuteNonQuery()

            Dim comando33C As New OleDbCommand("update DATOS set T1 = ? where id = 33", conexion)
            comando33C.Parameters.AddWithValue("?", ComboBoxID3.Text)
            Dim sql33C As Integer
            sql33C = comando33C.ExecuteNonQuery()

            Dim comando34C As New OleDbCommand("update DATOS set T1 = ? where id = 34", conexion)
            comando34C.Parameters.AddWithValue("?", ComboBoxID4.Text)
            Dim sql34C As Integer
            sql34C = comando34C.ExecuteNonQuery()

            Dim comando35C As New OleDbCommand("update DATOS set T1 = ? where id = 35", conexion)
            comando35C.Parameters.AddWithValue("?", ComboBoxID5.Text)
            Dim sql35C As Integer
            sql35C = comando35C.ExecuteNonQuery()

            Dim comando36C As New OleDbCommand("update DATOS set T1 = ? where id = 36", conexion)
            comando36C.Parameters.AddWithValue("?", ComboBoxID6.Text)
            Dim sql36C As Integer
            sql36C = comando36C.ExecuteNonQuery()

            Dim comando37C As New OleDbCommand("update DATOS set T1 = ? where id = 37", conexion)
            comando37C.Parameters.AddWithValue("?", ComboBoxID7.Text)
            Dim sql37C As Integer
            sql37C = comando37C.ExecuteNonQuery()

            ' Last of the field choice writes. From here on, the updates move to single settings
            ' rows.
            Dim comando38C As New OleDbCommand("update DATOS set T1 = ? where id = 38", conexion)
            comando38C.Parameters.AddWithValue("?", ComboBoxID8.Text)
            Dim sql38C As Integer
            sql38C = comando38C.ExecuteNonQuery()

            'CAMARA

            Dim comando11 As New OleDbCommand("update DATOS set T1 = ? where id = 5", conexion)
            ' No check requires TextBox_CAM to be filled, so an empty camera box writes an empty
            ' string into T1 of row 5.
            comando11.Parameters.AddWithValue("?", TextBox_CAM.Text)
            Dim sql11 As Integer
            sql11 = comando11.ExecuteNonQuery()

            'impresora

            Dim comando12 As New OleDbCommand("update DATOS set T1 = ? where id = 6", conexion)
            ' TextBox_IMP is read here, before it is set from ComboBox1 at the end of the method.
            ' Row 6 therefore receives the text box value as it stood when the button was clicked.
            comando12.Parameters.AddWithValue("?", TextBox_IMP.Text)
            Dim sql12 As Integer
            sql12 = comando12.ExecuteNonQuery()

            ' ComboBox8's displayed text goes to T1 of row 8, the row whose TIPO_DE_CLIENTE and
            ' PRECIO hold membership slot 8. The columns differ, so neither value overwrites the
            ' other.
            Dim comando13 As New OleDbCommand("update DATOS set T1 = ? where id = 8", conexion)
            comando13.Parameters.AddWithValue("?", ComboBox8.Text)
            Dim sql13 As Integer
            sql13 = comando13.ExecuteNonQuery()

            ' CAMPO1 is a separate column from T1 and PRECIO, so row 1 now carries slot 1's
            ' membership data and the TextBox_SEMANA value side by side.
            Dim comando21 As New OleDbCommand("update DATOS set CAMPO1 = ? where id = 1", conexion)
            comando21.Parameters.AddWithValue("?", TextBox_SEMANA.Text)
            Dim sql21 As Integer
            sql21 = comando21.ExecuteNonQuery()

            ' TextBox_VISITA goes to CAMPO1 of row 2. This is the final update, and its row count
            ' is the one tested next.
            Dim comando22 As New OleDbCommand("update DATOS set CAMPO1 = ? where id = 2", conexion)
            comando22.Parameters.AddWithValue("?", TextBox_VISITA.Text)
            Dim sql22 As Integer
            sql22 = comando22.ExecuteNonQuery()

            ' sql22 is greater than 0 when row 2 was matched. Example: if row 2 does not exist,
            ' sql22 is 0 and no flash appears, even though every earlier update may have
            ' succeeded.
            If sql22 > 0 Then


                ' Only the row count of the last update decides whether the confirmation appears.
                ' An earlier update that matched no row still lets it show, while any exception
                ' skips it.
                Button4.Visible = True
                ' Thread.Sleep blocks the UI thread, so the message loop cannot repaint during the
                ' pause. Update forces the button to paint before the pause and to disappear after
                ' it. Without these calls the flash would not be seen.
                Button4.Update()
                ' The pause is 1000 milliseconds, and the form handles no input while it lasts.
                System.Threading.Thread.Sleep(1000)
                Button4.Visible = False
                Button4.Update()
            End If

        Catch ex As Exception
            ' ex.Message is already a String, so ToString returns the same text. After the box is
            ' dismissed, execution continues with the Close below.
            MsgBox("Error: " & ex.Message.ToString(), MsgBoxStyle.Critical, "VELNOTOR // ERROR CRITICO")

        End Try

        ' Close sits after the Try block so that it runs both when the updates succeed and when
        ' the error message has been shown.
        conexion.Close()


        ' This runs after the database writes. Row 6 has already received TextBox_IMP, which
        ' ComboBox1_SelectedIndexChanged keeps equal to the printer picked in ComboBox1. Being
        ' outside the Try block, it also runs when saving failed.
        SetDefaultPrinter(ComboBox1.Text)
        ' Row 6 was written from TextBox_IMP before this assignment, so this line changes only the
        ' text box, not the saved value.
        TextBox_IMP.Text = ComboBox1.Text


        ' Called after the connection is closed, including after a failed save.
        actualiza_campos()

        ' The cursor is reset last, after actualiza_campos, so the wait cursor stays up while the
        ' fields are refreshed.
        Me.Cursor = Cursors.Default

    End Sub

    ''' <summary>
    ''' Saves the user name, the TextBox_CO contents and the role for USUARIOS rows 2 to 7. It
    ''' follows Button1's open, update, flash, close and refresh order but has no validation, so
    ''' empty boxes are written as empty strings.
    ''' </summary>
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click


        Me.Cursor = Cursors.WaitCursor
        ' Opened outside the Try, as in Button1. Every update below reuses this one connection.
        conexion.Open()

        Try

            ' Only user rows 2 to 7 are written, and row 1 is never changed by this form.
            ' Placeholders bind by position: user name, then TextBox_CO2 contents, then the role
            ' from ComboBox_T2.
            Dim comando22 As New OleDbCommand("update USUARIOS set USUARIO_DB = ?, CONTRA_DB = ?, TIPO_DB = ? where id = 2", conexion)
            comando22.Parameters.AddWithValue("?", TextBox_US2.Text)
            comando22.Parameters.AddWithValue("?", TextBox_CO2.Text)
            ' ComboBox_T2.Text is the displayed text, so an empty combo writes an empty TIPO_DB
            ' for row 2.
            comando22.Parameters.AddWithValue("?", ComboBox_T2.Text)
            Dim sql22 As Integer
            ' Rows 2 to 7 are updated in turn. A failure on row k leaves rows 2 to k-1 saved and
            ' rows k to 7 unchanged.
            sql22 = comando22.ExecuteNonQuery()

            Dim comando23 As New OleDbCommand("update USUARIOS set USUARIO_DB = ?, CONTRA_DB = ?, TIPO_DB = ? where id = 3", conexion)
            comando23.Parameters.AddWithValue("?", TextBox_US3.Text)
            comando23.Parameters.AddWithValue("?", TextBox_CO3.Text)
            comando23.Parameters.AddWithValue("?", ComboBox_T3.Text)
            Dim sql23 As Integer
            sql23 = comando23.ExecuteNonQuery()

            Dim comando24 As New OleDbCommand("update USUARIOS set USUARIO_DB = ?, CONTRA_DB = ?, TIPO_DB = ? where id = 4", conexion)
            comando24.Parameters.AddWithValue("?", TextBox_US4.Text)
            comando24.Parameters.AddWithValue("?", TextBox_CO4.Text)
            comando24.Parameters.AddWithValue("?", ComboBox_T4.Text)
            Dim sql24 As Integer
            sql24 = comando24.ExecuteNonQuery()

            Dim comando25 As New OleDbCommand("update USUARIOS set USUARIO_DB = ?, CONTRA_DB = ?, TIPO_DB = ? where id = 5", conexion)
            comando25.Parameters.AddWithValue("?", TextBox_US5.Text)
            comando25.Parameters.AddWithValue("?", TextBox_CO5.Text)
            comando25.Parameters.AddWithValue("?", ComboBox_T5.Text)
            Dim sql25 As Integer
            sql25 = comando25.ExecuteNonQuery()

            Dim comando26 As New OleDbCommand("update USUARIOS set USUARIO_DB = ?, CONTRA_DB = ?, TIPO_DB = ? where id = 6", conexion)
            comando26.Parameters.AddWithValue("?", TextBox_US6.Text)
            comando26.Parameters.AddWithValue("?", TextBox_CO6.Text)
            comando26.Parameters.AddWithValue("?", ComboBox_T6.Text)
            Dim sql26 As Integer
            sql26 = comando26.ExecuteNonQuery()

            ' Row 7 is the last user row written. TextBox_CO8 and TextBox_CO9, which CheckBox1
            ' toggles, have no matching update here.
            Dim comando27 As New OleDbCommand("update USUARIOS set USUARIO_DB = ?, CONTRA_DB = ?, TIPO_DB = ? where id = 7", conexion)
            comando27.Parameters.AddWithValue("?", TextBox_US7.Text)
            comando27.Parameters.AddWithValue("?", TextBox_CO7.Text)
            comando27.Parameters.AddWithValue("?", ComboBox_T7.Text)
            Dim sql27 As Integer
            sql27 = comando27.ExecuteNonQuery()

            ' As in the other save buttons, only the last update's row count, here user row 7,
            ' controls the confirmation flash.
            If sql27 > 0 Then


                Button4.Visible = True
                Button4.Update()
                System.Threading.Thread.Sleep(1000)
                Button4.Visible = False
                Button4.Update()
            End If

        Catch ex As Exception
            ' The restart notice below follows this box, so a failed save shows two message boxes
            ' in a row.
            MsgBox("Error: " & ex.Message.ToString(), MsgBoxStyle.Critical, "VELNOTOR // ERROR CRITICO")

        End Try

        ' Closed before the restart notice appears, so the connection is not held open while that
        ' modal box waits for the user.
        conexion.Close()


        ' This notice sits outside the Try block, so it appears after every click, including one
        ' where the error message was shown.
        MsgBox("Debe reinicar el Sistema-Gym para aplicar los cambios de las sesiones de usuario.", MsgBoxStyle.Exclamation, "VELNOTOR // IMPORTANTE")


        ' Runs after the connection is closed, whether or not the updates succeeded.
        actualiza_campos()

        ' The cursor comes back only after both the restart notice and the refresh have finished.
        Me.Cursor = Cursors.Default

    End Sub

    ''' <summary>
    ''' Saves the 30 product rows. Unlike Button1 and Button2, the cursor is left unchanged while
    ''' the updates run.
    ''' </summary>
    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click

        ' Opened outside the Try. With no early exits in this method, the Close after End Try is
        ' the only place it is closed.
        conexion.Open()


        Try

            ' Products use rows 1 to 30 of DATOS, the same rows that hold membership types 1 to 8
            ' and the T1 settings. Only DESCRIPCION, NOM_CORTO and PRECIO_ART are touched, so
            ' those other values stay intact. PRECIO_ART is a different column from PRECIO, which
            ' Button1 uses for membership prices.
            Dim comando1 As New OleDbCommand("update DATOS set DESCRIPCION = ?, NOM_CORTO = ?, PRECIO_ART = ? where id = 1", conexion)
            ' Placeholders bind in order: description, short name, article price. Form slot N maps
            ' to id N, so TextBox_DES1, TextBox_NOM1 and TextBox_PRE1 all go to row 1.
            comando1.Parameters.AddWithValue("?", TextBox_DES1.Text)
            comando1.Parameters.AddWithValue("?", TextBox_NOM1.Text)
            comando1.Parameters.AddWithValue("?", TextBox_PRE1.Text)
            Dim sql1 As Integer
            ' Nothing is validated. Empty product boxes are written as empty strings, and a
            ' failure on row k leaves rows 1 to k-1 saved.
            sql1 = comando1.ExecuteNonQuery()

            Dim comando2 As New OleDbCommand("update DATOS set DESCRIPCION = ?, NOM_CORTO = ?, PRECIO_ART = ? where id = 2", conexion)
            comando2.Parameters.AddWithValue("?", TextBox_DES2.Text)
            comando2.Parameters.AddWithValue("?", TextBox_NOM2.Text)
            comando2.Parameters.AddWithValue("?", TextBox_PRE2.Text)
            Dim sql2 As Integer
            sql2 = comando2.ExecuteNonQuery()

            Dim comando3 As New OleDbCommand("update DATOS set DESCRIPCION = ?, NOM_CORTO = ?, PRECIO_ART = ? where id = 3", conexion)
            comando3.Parameters.AddWithValue("?", TextBox_DES3.Text)
            comando3.Parameters.AddWithValue("?", TextBox_NOM3.Text)
            comando3.Parameters.AddWithValue("?", TextBox_PRE3.Text)
            Dim sql3 As Integer
            sql3 = comando3.ExecuteNonQuery()

            Dim comando4 As New OleDbCommand("update DATOS set DESCRIPCION = ?, NOM_CORTO = ?, PRECIO_ART = ? where id = 4", conexion)
            comando4.Parameters.AddWithValue("?", TextBox_DES4.Text)
            comando4.Parameters.AddWithValue("?", TextBox_NOM4.Text)
            comando4.Parameters.AddWithValue("?", TextBox_PRE4.Text)
            Dim sql4 As Integer
            sql4 = comando4.ExecuteNonQuery()

            ' Row 5 also holds the camera value in T1 and slot 5's membership columns. This update
            ' touches neither.
            Dim comando5 As New OleDbCommand("update DATOS set DESCRIPCION = ?, NOM_CORTO = ?, PRECIO_ART = ? where id = 5", conexion)
            comando5.Parameters.AddWithValue("?", TextBox_DES5.Text)
            comando5.Parameters.AddWithValue("?", TextBox_NOM5.Text)
            comando5.Parameters.AddWithValue("?", TextBox_PRE5.Text)
            Dim sql5 As Integer
            sql5 = comando5.ExecuteNonQuery()

            Dim comando6 As New OleDbCommand("update DATOS set DESCRIPCION = ?, NOM_CORTO = ?, PRECIO_ART = ? where id = 6", conexion)
            comando6.Parameters.AddWithValue("?", TextBox_DES6.Text)
            comando6.Parameters.AddWithValue("?", TextBox_NOM6.Text)
            comando6.Parameters.AddWithValue("?", TextBox_PRE6.Text)
            Dim sql6 As Integer
            sql6 = comando6.ExecuteNonQuery()

            Dim comando7 As New OleDbCommand("update DATOS set DESCRIPCION = ?, NOM_CORTO = ?, PRECIO_ART = ? where id = 7", conexion)
            comando7.Parameters.AddWithValue("?", TextBox_DES7.Text)
            comando7.Parameters.AddWithValue("?", TextBox_NOM7.Text)
            comando7.Parameters.AddWithValue("?", TextBox_PRE7.Text)
            Dim sql7 As Integer
            sql7 = comando7.ExecuteNonQuery()

            Dim comando8 As New OleDbCommand("update DATOS set DESCRIPCION = ?, NOM_CORTO = ?, PRECIO_ART = ? where id = 8", conexion)
            comando8.Parameters.AddWithValue("?", TextBox_DES8.Text)
            comando8.Parameters.AddWithValue("?", TextBox_NOM8.Text)
            comando8.Parameters.AddWithValue("?", TextBox_PRE8.Text)
            Dim sql8 As Integer
            sql8 = comando8.ExecuteNonQuery()

            Dim comando9 As New OleDbCommand("update DATOS set DESCRIPCION = ?, NOM_CORTO = ?, PRECIO_ART = ? where id = 9", conexion)
            comando9.Parameters.AddWithValue("?", TextBox_DES9.Text)
            comando9.Parameters.AddWithValue("?", TextBox_NOM9.Text)
            comando9.Parameters.AddWithValue("?", TextBox_PRE9.Text)
            Dim sql9 As Integer
            sql9 = comando9.ExecuteNonQuery()

            ' Row 10 also holds Combo_SELECCIONADO's value in T1, written by Button1. This update
            ' leaves T1 alone.
            Dim comando10 As New OleDbCommand("update DATOS set DESCRIPCION = ?, NOM_CORTO = ?, PRECIO_ART = ? where id = 10", conexion)
            comando10.Parameters.AddWithValue("?", TextBox_DES10.Text)
            comando10.Parameters.AddWithValue("?", TextBox_NOM10.Text)
            comando10.Parameters.AddWithValue("?", TextBox_PRE10.Text)
            Dim sql10 As Integer
            sql10 = comando10.ExecuteNonQuery()

            Dim comando11 As New OleDbCommand("update DATOS set DESCRIPCION = ?, NOM_CORTO = ?, PRECIO_ART = ? where id = 11", conexion)
            comando11.Parameters.AddWithValue("?", TextBox_DES11.Text)
            comando11.Parameters.AddWithValue("?", TextBox_NOM11.Text)
            comando11.Parameters.AddWithValue("?", TextBox_PRE11.Text)
            Dim sql11 As Integer
            sql11 = comando11.ExecuteNonQuery()

            Dim comando12 As New OleDbCommand("update DATOS set DESCRIPCION = ?, NOM_CORTO = ?, PRECIO_ART = ? where id = 12", conexion)
            comando12.Parameters.AddWithValue("?", TextBox_DES12.Text)
            comando12.Parameters.AddWithValue("?", TextBox_NOM12.Text)
            comando12.Parameters.AddWithValue("?", TextBox_PRE12.Text)
            Dim sql12 As Integer
            sql12 = comando12.ExecuteNonQuery()

            Dim comando13 As New OleDbCommand("update DATOS set DESCRIPCION = ?, NOM_CORTO = ?, PRECIO_ART = ? where id = 13", conexion)
            comando13.Parameters.AddWithValue("?", TextBox_DES13.Text)
            comando13.Parameters.AddWithValue("?", TextBox_NOM13.Text)
            comando13.Parameters.AddWithValue("?", TextBox_PRE13.Text)
            Dim sql13 As Integer
            sql13 = comando13.ExecuteNonQuery()

            Dim comando14 As New OleDbCommand("update DATOS set DESCRIPCION = ?, NOM_CORTO = ?, PRECIO_ART = ? where id = 14", conexion)
            comando14.Parameters.AddWithValue("?", TextBox_DES14.Text)
            comando14.Parameters.AddWithValue("?", TextBox_NOM14.Text)
            comando14.Parameters.AddWithValue("?", TextBox_PRE14.Text)
            Dim sql14 As Integer
            sql14 = comando14.ExecuteNonQuery()

            Dim comando15 As New OleDbCommand("update DATOS set DESCRIPCION = ?, NOM_CORTO = ?, PRECIO_ART = ? where id = 15", conexion)
            comando15.Parameters.AddWithValue("?", TextBox_DES15.Text)
            comando15.Parameters.AddWithValue("?", TextBox_NOM15.Text)
            comando15.Parameters.AddWithValue("?", TextBox_PRE15.Text)
            Dim sql15 As Integer
            sql15 = comando15.ExecuteNonQuery()

            Dim comando16 As New OleDbCommand("update DATOS set DESCRIPCION = ?, NOM_CORTO = ?, PRECIO_ART = ? where id = 16", conexion)
            comando16.Parameters.AddWithValue("?", TextBox_DES16.Text)
            comando16.Parameters.AddWithValue("?", TextBox_NOM16.Text)
            comando16.Parameters.AddWithValue("?", TextBox_PRE16.Text)
            Dim sql16 As Integer
            sql16 = comando16.ExecuteNonQuery()

            Dim comando17 As New OleDbCommand("update DATOS set DESCRIPCION = ?, NOM_CORTO = ?, PRECIO_ART = ? where id = 17", conexion)
            comando17.Parameters.AddWithValue("?", TextBox_DES17.Text)
            comando17.Parameters.AddWithValue("?", TextBox_NOM17.Text)
            comando17.Parameters.AddWithValue("?", TextBox_PRE17.Text)
            Dim sql17 As Integer
            sql17 = comando17.ExecuteNonQuery()

            Dim comando18 As New OleDbCommand("update DATOS set DESCRIPCION = ?, NOM_CORTO = ?, PRECIO_ART = ? where id = 18", conexion)
            comando18.Parameters.AddWithValue("?", TextBox_DES18.Text)
            comando18.Parameters.AddWithValue("?", TextBox_NOM18.Text)
            comando18.Parameters.AddWithValue("?", TextBox_PRE18.Text)
            Dim sql18 As Integer
            sql18 = comando18.ExecuteNonQuery()

            Dim comando19 As New OleDbCommand("update DATOS set DESCRIPCION = ?, NOM_CORTO = ?, PRECIO_ART = ? where id = 19", conexion)
            comando19.Parameters.AddWithValue("?", TextBox_DES19.Text)
            comando19.Parameters.AddWithValue("?", TextBox_NOM19.Text)
            comando19.Parameters.AddWithValue("?", TextBox_PRE19.Text)
            Dim sql19 As Integer
            sql19 = comando19.ExecuteNonQuery()

            Dim comando20 As New OleDbCommand("update DATOS set DESCRIPCION = ?, NOM_CORTO = ?, PRECIO_ART = ? where id = 20", conexion)
            comando20.Parameters.AddWithValue("?", TextBox_DES20.Text)
            comando20.Parameters.AddWithValue("?", TextBox_NOM20.Text)
            comando20.Parameters.AddWithValue("?", TextBox_PRE20.Text)
            Dim sql20 As Integer
            sql20 = comando20.ExecuteNonQuery()

            Dim comando21 As New OleDbCommand("update DATOS set DESCRIPCION = ?, NOM_CORTO = ?, PRECIO_ART = ? where id = 21", conexion)
            comando21.Parameters.AddWithValue("?", TextBox_DES21.Text)
            comando21.Parameters.AddWithValue("?", TextBox_NOM21.Text)
            comando21.Parameters.AddWithValue("?", TextBox_PRE21.Text)
            Dim sql21 As Integer
            sql21 = comando21.ExecuteNonQuery()

            Dim comando22 As New OleDbCommand("update DATOS set DESCRIPCION = ?, NOM_CORTO = ?, PRECIO_ART = ? where id = 22", conexion)
            comando22.Parameters.AddWithValue("?", TextBox_DES22.Text)
            comando22.Parameters.AddWithValue("?", TextBox_NOM22.Text)
            comando22.Parameters.AddWithValue("?", TextBox_PRE22.Text)
            Dim sql22 As Integer
            sql22 = comando22.ExecuteNonQuery()

            Dim comando23 As New OleDbCommand("update DATOS set DESCRIPCION = ?, NOM_CORTO = ?, PRECIO_ART = ? where id = 23", conexion)
            comando23.Parameters.AddWithValue("?", TextBox_DES23.Text)
            comando23.Parameters.AddWithValue("?", TextBox_NOM23.Text)
            comando23.Parameters.AddWithValue("?", TextBox_PRE23.Text)
            Dim sql23 As Integer
            sql23 = comando23.ExecuteNonQuery()

            Dim comando24 As New OleDbCommand("update DATOS set DESCRIPCION = ?, NOM_CORTO = ?, PRECIO_ART = ? where id = 24", conexion)
            comando24.Parameters.AddWithValue("?", TextBox_DES24.Text)
            comando24.Parameters.AddWithValue("?", TextBox_NOM24.Text)
            comando24.Parameters.AddWithValue("?", TextBox_PRE24.Text)
            Dim sql24 As Integer
            sql24 = comando24.ExecuteNonQuery()

            Dim comando25 As New OleDbCommand("update DATOS set DESCRIPCION = ?, NOM_CORTO = ?, PRECIO_ART = ? where id = 25", conexion)
            comando25.Parameters.AddWithValue("?", TextBox_DES25.Text)
            comando25.Parameters.AddWithValue("?", TextBox_NOM25.Text)
            comando25.Parameters.AddWithValue("?", TextBox_PRE25.Text)
            Dim sql25 As Integer
            sql25 = comando25.ExecuteNonQuery()

            Dim comando26 As New OleDbCommand("update DATOS set DESCRIPCION = ?, NOM_CORTO = ?, PRECIO_ART = ? where id = 26", conexion)
            comando26.Parameters.AddWithValue("?", TextBox_DES26.Text)
            comando26.Parameters.AddWithValue("?", TextBox_NOM26.Text)
            comando26.Parameters.AddWithValue("?", TextBox_PRE26.Text)
            Dim sql26 As Integer
            sql26 = comando26.ExecuteNonQuery()

            Dim comando27 As New OleDbCommand("update DATOS set DESCRIPCION = ?, NOM_CORTO = ?, PRECIO_ART = ? where id = 27", conexion)
            comando27.Parameters.AddWithValue("?", TextBox_DES27.Text)
            comando27.Parameters.AddWithValue("?", TextBox_NOM27.Text)
            comando27.Parameters.AddWithValue("?", TextBox_PRE27.Text)
            Dim sql27 As Integer
            sql27 = comando27.ExecuteNonQuery()

            Dim comando28 As New OleDbCommand("update DATOS set DESCRIPCION = ?, NOM_CORTO = ?, PRECIO_ART = ? where id = 28", conexion)
            comando28.Parameters.AddWithValue("?", TextBox_DES28.Text)
            comando28.Parameters.AddWithValue("?", TextBox_NOM28.Text)
            comando28.Parameters.AddWithValue("?", TextBox_PRE28.Text)
            Dim sql28 As Integer
            sql28 = comando28.ExecuteNonQuery()

            Dim comando29 As New OleDbCommand("update DATOS set DESCRIPCION = ?, NOM_CORTO = ?, PRECIO_ART = ? where id = 29", conexion)
            comando29.Parameters.AddWithValue("?", TextBox_DES29.Text)
            comando29.Parameters.AddWithValue("?", TextBox_NOM29.Text)
            comando29.Parameters.AddWithValue("?", TextBox_PRE29.Text)
            Dim sql29 As Integer
            sql29 = comando29.ExecuteNonQuery()

            ' Row 30 is the last product row and the only one whose row count is tested.
            Dim comando30 As New OleDbCommand("update DATOS set DESCRIPCION = ?, NOM_CORTO = ?, PRECIO_ART = ? where id = 30", conexion)
            comando30.Parameters.AddWithValue("?", TextBox_DES30.Text)
            comando30.Parameters.AddWithValue("?", TextBox_NOM30.Text)
            comando30.Parameters.AddWithValue("?", TextBox_PRE30.Text)
            Dim sql30 As Integer
            sql30 = comando30.ExecuteNonQuery()

            ' The confirmation depends only on product row 30. A failure in any earlier update
            ' throws and skips it.
            If sql30 > 0 Then


                Button4.Visible = True
                Button4.Update()
                System.Threading.Thread.Sleep(1000)
                Button4.Visible = False
                Button4.Update()
            End If

        Catch ex As Exception
            ' After the message, execution continues to Close and actualiza_campos, so the form is
            ' refreshed even when some rows were not saved.
            MsgBox("Error: " & ex.Message.ToString(), MsgBoxStyle.Critical, "VELNOTOR // ERROR CRITICO")

        End Try

        ' Placed after the Try block so that the connection is closed after an error as well.
        conexion.Close()


        ' Runs after Close, as in the other save buttons. No cursor is reset afterwards, because
        ' this method never set one.
        actualiza_campos()


    End Sub

    ''' <summary>
    ''' Masks or unmasks TextBox_CO2 to TextBox_CO9 together. CheckedChanged fires on every change
    ''' of Checked, whether the user or code makes it, so the masking always follows the box.
    ''' </summary>
    Private Sub CheckBox1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox1.CheckedChanged
        ' Checked shows the passwords as plain text. The integers 0 and 1 are converted to False
        ' and True for UseSystemPasswordChar. TextBox_CO1 is not part of this toggle.
        If CheckBox1.Checked = True Then
            TextBox_CO2.UseSystemPasswordChar = 0
            TextBox_CO3.UseSystemPasswordChar = 0
            TextBox_CO4.UseSystemPasswordChar = 0
            TextBox_CO5.UseSystemPasswordChar = 0
            TextBox_CO6.UseSystemPasswordChar = 0
            TextBox_CO7.UseSystemPasswordChar = 0
            TextBox_CO8.UseSystemPasswordChar = 0
            TextBox_CO9.UseSystemPasswordChar = 0

        Else
            ' Unchecking masks all eight boxes again, whatever their state was before the first
            ' toggle.
            TextBox_CO2.UseSystemPasswordChar = 1
            TextBox_CO3.UseSystemPasswordChar = 1
            TextBox_CO4.UseSystemPasswordChar = 1
            TextBox_CO5.UseSystemPasswordChar = 1
            TextBox_CO6.UseSystemPasswordChar = 1
            TextBox_CO7.UseSystemPasswordChar = 1
            TextBox_CO8.UseSystemPasswordChar = 1
            TextBox_CO9.UseSystemPasswordChar = 1

        End If
    End Sub

    ''' <summary>
    ''' Filters typing in TextBox_CO1. The same check is copied into each handler below.
    ''' </summary>
    Private Sub TextBox_CO1_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TextBox_CO1.KeyPress
        ' InStr returns 0 when the typed character is not in the allowed list. That list is the
        ' ten digits, Backspace (Chr(8)) so entries can be corrected, and Enter (Chr(13)).
        ' Letters, signs, spaces and decimal points are all replaced before the text box inserts
        ' them.
        If InStr(1, "1234567890" & Chr(8) & Chr(13), e.KeyChar) = 0 Then
            ' Assigning an empty string to the Char property KeyChar gives the null character
            ' Chr(0), which the text box does not insert. Example: "7" is found at position 7 and
            ' kept, "0" at position 10 and kept, and "." returns 0 and is dropped.
            e.KeyChar = ""
        End If
    End Sub
    ''' <summary>
    ''' Same digit-only filter as TextBox_CO1. These password boxes therefore hold only digits.
    ''' </summary>
    Private Sub TextBox_CO2_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TextBox_CO2.KeyPress
        If InStr(1, "1234567890" & Chr(8) & Chr(13), e.KeyChar) = 0 Then
            e.KeyChar = ""
        End If
    End Sub
    ''' <summary>
    ''' Same filter for TextBox_CO3. Each of TextBox_CO2 to TextBox_CO9 has its own copy of the
    ''' identical check.
    ''' </summary>
    Private Sub TextBox_CO3_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TextBox_CO3.KeyPress
        If InStr(1, "1234567890" & Chr(8) & Chr(13), e.KeyChar) = 0 Then
            e.KeyChar = ""
        End If
    End Sub
    Private Sub TextBox_CO4_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TextBox_CO4.KeyPress
        If InStr(1, "1234567890" & Chr(8) & Chr(13), e.KeyChar) = 0 Then
            e.KeyChar = ""
        End If
    End Sub
    Private Sub TextBox_CO5_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TextBox_CO5.KeyPress
        If InStr(1, "1234567890" & Chr(8) & Chr(13), e.KeyChar) = 0 Then
            e.KeyChar = ""
        End If
    End Sub
    Private Sub TextBox_CO6_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TextBox_CO6.KeyPress
        If InStr(1, "1234567890" & Chr(8) & Chr(13), e.KeyChar) = 0 Then
            e.KeyChar = ""
        End If
    End Sub
    Private Sub TextBox_CO7_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TextBox_CO7.KeyPress
        If InStr(1, "1234567890" & Chr(8) & Chr(13), e.KeyChar) = 0 Then
            e.KeyChar = ""
        End If
    End Sub
    Private Sub TextBox_CO8_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TextBox_CO8.KeyPress
        If InStr(1, "1234567890" & Chr(8) & Chr(13), e.KeyChar) = 0 Then
            e.KeyChar = ""
        End If
    End Sub
    ''' <summary>
    ''' Last of the password filters. Enter (Chr(13)) passes the check, so the text box receives it
    ''' just as it would with no filter.
    ''' </summary>
    Private Sub TextBox_CO9_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TextBox_CO9.KeyPress
        If InStr(1, "1234567890" & Chr(8) & Chr(13), e.KeyChar) = 0 Then
            e.KeyChar = ""
        End If
    End Sub
    ''' <summary>
    ''' The camera setting accepts digits only. The value saved to T1 of row 5 is whatever digit
    ''' string was typed, with no range check.
    ''' </summary>
    Private Sub TextBox_CAM_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TextBox_CAM.KeyPress
        If InStr(1, "1234567890" & Chr(8) & Chr(13), e.KeyChar) = 0 Then
            e.KeyChar = ""
        End If
    End Sub
    ''' <summary>
    ''' Monthly prices accept whole numbers only, because the decimal point is not in the allowed
    ''' list. A price such as 350 can be typed, but 350.50 cannot.
    ''' </summary>
    Private Sub TextBox_MEMC1_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TextBox_MEMC1.KeyPress
        ' The characters kept here form the PRECIO string that Button1 sends for row 1. Typing 5,
        ' 0, 0 gives "500".
        If InStr(1, "1234567890" & Chr(8) & Chr(13), e.KeyChar) = 0 Then
            e.KeyChar = ""
        End If
    End Sub
    ''' <summary>
    ''' Same filter for slot 2's monthly price, which is stored in PRECIO of row 2.
    ''' </summary>
    Private Sub TextBox_MEMC2_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TextBox_MEMC2.KeyPress
        If InStr(1, "1234567890" & Chr(8) & Chr(13), e.KeyChar) = 0 Then
            e.KeyChar = ""
        End If
    End Sub
    ''' <summary>
    ''' Same filter for slot 3's monthly price. It goes to row 3, and its weekly partner
    ''' TextBoxMEMS3 goes to row 33.
    ''' </summary>
    Private Sub TextBox_MEMC3_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TextBox_MEMC3.KeyPress
        If InStr(1, "1234567890" & Chr(8) & Chr(13), e.KeyChar) = 0 Then
            e.KeyChar = ""
        End If
    End Sub


End Class
