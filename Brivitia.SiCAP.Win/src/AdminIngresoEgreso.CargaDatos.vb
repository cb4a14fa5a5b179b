Imports Brivitia.Win
Imports Brivitia.Controles
Imports Brivitia.Entidades
Imports Brivitia.SiCAP.Entidades
Imports Brivitia.SiCAP.Reglas

Namespace Brivitia.SiCAP.Win

	Partial Public Class AdminIngresoEgreso
		Inherits BaseDetalle

		''' <summary>
		''' Fills the visitor block from the chosen row and decides which of the allow and deny
		''' buttons to show. Both start hidden so nothing from the previous visitor stays visible,
		''' and any failing check shows deny.
		''' </summary>
		Private Sub CargarDatosPersona(ByVal dr As DataGridViewRow)
			'''''''Oculto los botones de autorización'''''
			btnAccesoDenegado.Visible = False
			btnAccesoPermitido.Visible = False

			cmbTipoDocPersona.Text = dr.Cells("TipoDocPersona").Value.ToString
			bscNroDocPersona.Text = dr.Cells("NroDocPersona").Value.ToString
			_entidad.NroDocPersona = dr.Cells("NroDocPersona").Value.ToString
			bscPersonaNombre.Text = dr.Cells("NombrePersona").Value.ToString
			_entidad.NombrePersona = dr.Cells("NombrePersona").Value.ToString

			'cargo los datos del Tipo Acceso
			txtTipoAcceso.Text = dr.Cells("NombreTipoAcceso").Value.ToString

			'cargo los datos del Area y el Proveedor
			cmbAreasComunes.Text = dr.Cells("NombreAreaComun").Value.ToString()
			cmbTipoDocProv.Text = dr.Cells("TipoDocProveedor").Value.ToString.Trim
			bscNroDocProv.Text = dr.Cells("NroDocProveedor").Value.ToString()
			bscProveedor.Text = dr.Cells("NombreProveedor").Value.ToString
			_entidad.TipoAcceso.IdTipoAcceso = dr.Cells("IdTipoAcceso").Value.ToString
			' In Visual Basic, comparing a string to Nothing compares it to "", and a DBNull cell
			' gives "". The picker is set only when the row has a date; otherwise it keeps its
			' previous value, which the induction check below reads.
			If Not dr.Cells("FechaVtoInduccSeguridad").Value.ToString = Nothing Then
				dtpFechaVtoInduccSeguridad.Value = CDate(dr.Cells("FechaVtoInduccSeguridad").Value.ToString)
				ColorFechaVtoInduccSeguridad(dtpFechaVtoInduccSeguridad.Value)
			End If

			Dim oPersona As Persona = New Reglas.Personas()._GetUno(dr.Cells("TipoDocPersona").Value.ToString(), dr.Cells("NroDocPersona").Value.ToString())
			Dim oVehiculos As List(Of Vehiculo) = New Reglas.Vehiculos().GetListVehiculoPorPersona(oPersona.TipoDocPersona.TipoDocumento, oPersona.NroDocPersona)
			If oVehiculos.Count > 0 Then
				' The flag is set before PresionarBoton, so the search it triggers already sees
				' it. With a single vehicle the plate is pre-filled so that search finds it
				' directly.
				_buscarVehiculoPorPersona = True
				'Si sólo tiene un vehículo, ya lo cargo en el textbox
				'para que se ejecute el buscar sólo y sólo tenga que presionar la lupa.
				'Los demás ya me los carga, con el evento lostFocus.
				If oVehiculos.Count = 1 Then
					bscPatente.Text = oVehiculos(0).PatenteVehiculo
				End If
				bscPatente.PresionarBoton()
			End If

			pcbFoto.Image = oPersona.Foto

			tsbNuevaPersona.Visible = False
			Dim oTipoAcceso As Entidades.TipoAcceso = New Entidades.TipoAcceso
			' This replaces the instance created above. The access type from the rule class
			' decides the responsible block and whether the induction date is shown and checked.
			oTipoAcceso = New Reglas.TiposAccesos().GetUno(dr.Cells("IdTipoAcceso").Value.ToString)
			_tipoAcceso = dr.Cells("IdTipoAcceso").Value.ToString

			'si necesita autorizacion habilito el bloque del responsable
			If oTipoAcceso.NecesitaAutorizacion = True Then
				grbResponsable.Enabled = True
			End If
			'muestro o no la fecha de vto de docum de seguridad

			If oTipoAcceso.ControlaVtoInduccSeg = True Then
				lblFechaVtoInduccSeguridad.Visible = True
				dtpFechaVtoInduccSeguridad.Visible = True
			Else
				lblFechaVtoInduccSeguridad.Visible = False
				dtpFechaVtoInduccSeguridad.Visible = False
			End If

			''VERIFICO DOCUMENTOS''''
			'Obtengo los documentos que necesito de las empresas para acceder según el tipo de acceso
			Dim rTiposAccesosDocumentos As Reglas.TiposAccesosDocumentos = New Reglas.TiposAccesosDocumentos
			Dim dtActivas As DataTable = rTiposAccesosDocumentos.GetTiposAccesosDocumentos(dr.Cells("IdTipoAcceso").Value.ToString, True)
			'Obtengo los documentos de las empresas asociadas a la persona, que no estan vencidos
			Dim rDocumentosEmpresas As Reglas.DocumentosEmpresas = New Reglas.DocumentosEmpresas

			' Convert.ToInt64 throws FormatException unless the document number box holds digits
			' only. The three queries read SelectedValue, so the combo must already resolve the
			' text set above to a value.
			Dim dtempp As DataTable = rDocumentosEmpresas.GetDocumentosEmpresasPersonas(cmbTipoDocPersona.SelectedValue.ToString, Convert.ToInt64(bscNroDocPersona.Text.ToString), dtpFechaHoraIngreso.Value)
			Dim dtgridempp As DataTable = rDocumentosEmpresas.GetDocumentosEmpresasPersonasGrilla(cmbTipoDocPersona.SelectedValue.ToString, Convert.ToInt64(bscNroDocPersona.Text.ToString), dtpFechaHoraIngreso.Value)
			'Obtengo los documentos propios de las personas, que no estan vencidos
			Dim rDocumentosPersonas As Reglas.DocumentosPersonas = New Reglas.DocumentosPersonas
			Dim dtpp As DataTable = rDocumentosPersonas.GetDocumentosPersonas(cmbTipoDocPersona.SelectedValue.ToString, Convert.ToInt64(bscNroDocPersona.Text.ToString), dtpFechaHoraIngreso.Value)
			' With no required document types the allow button is shown here already; the
			' supplier and induction checks further down can still hide it.
			If dtActivas.Rows.Count = 0 Then
				btnAccesoPermitido.Visible = True
			Else
				If dtempp.Rows.Count = 0 Then btnAccesoPermitido.Visible = False
			End If
			'Habilito el RichTextBox para que se muestren los documentos controlados vencidos o no entregados
			rtbDatos.Text = ""
			Dim msg As String = ""
			Dim TieneDocumento As Boolean = False

			'Comienzo el control de los documentos asociados a la persona
			For Each dra As DataRow In dtActivas.Rows    'Itero sobre los que no están vencidos, pero veo si Están o no porque pueden estar vencidos
				' Reset for each required document, so one document's result never carries into
				' the next.
				TieneDocumento = False
				' "E" marks a company document, matched against dtempp. Any other value means a
				' document of the person, matched against dtpp.
				If dra("Tipo").ToString = "E" Then 'Si el documento es de la empresa control esto
					For Each drp As DataRow In dtempp.Rows
						If dra("IdTipoDocumentoControl").ToString = drp("IdTipoDocumentoControl").ToString Then  'Como deben estar activos, si son iguales quiere decir que están
							' Date.Compare is positive when the entry date and time is later than
							' FechaHasta. A FechaHasta of midnight on the entry day is already
							' expired for an entry at 08:00 that day. FechaHasta is parsed back
							' from text with the current culture.
							If Date.Compare(dtpFechaHoraIngreso.Value, DateTime.Parse(drp("FechaHasta").ToString)) > 0 Then    'Reviso que las fechas no estén vencidas
								If msg = "" Then
									msg = msg & "Vencido: " & dra("NombreTipoDocumentoControl").ToString & " - " & DateTime.Parse(drp("FechaHasta").ToString).ToString("dd/MM/yyyy")
								Else
									msg = msg & vbNewLine & "Vencido: " & dra("NombreTipoDocumentoControl").ToString & " - " & DateTime.Parse(drp("FechaHasta").ToString).ToString("dd/MM/yyyy")
								End If
								rtbDatos.Text = msg
								btnAccesoDenegado.Visible = True
							Else    'Si no estan vencidas puede ingresar (siempre que no falte otro documento)    
								If msg = "" Then
									msg = msg & "OK :" & dra("NombreTipoDocumentoControl").ToString & " - " & DateTime.Parse(drp("FechaHasta").ToString).ToString("dd/MM/yyyy")
								Else
									msg = msg & vbNewLine & "OK :" & dra("NombreTipoDocumentoControl").ToString & " - " & DateTime.Parse(drp("FechaHasta").ToString).ToString("dd/MM/yyyy")
								End If
								rtbDatos.Text = msg
							End If
							TieneDocumento = True
							Exit For
						Else
							' Boolean.Parse accepts only "True" or "False", so an empty
							' Obligatorio cell throws FormatException.
							If Not Boolean.Parse(dra("Obligatorio").ToString) Then 'Si no es obligatorio puede ingresar con la demás documentacion OK
								TieneDocumento = True
							Else
								TieneDocumento = False
							End If
						End If
					Next
				Else    'De lo contrario será de la persona y controlaré estos datos
					For Each drp As DataRow In dtpp.Rows
						If dra("IdTipoDocumentoControl").ToString = drp("IdTipoDocumentoControl").ToString Then  'Como deben estar activos, si son iguales quiere decir que están
							If Date.Compare(dtpFechaHoraIngreso.Value, DateTime.Parse(drp("FechaHasta").ToString)) > 0 Then    'Reviso que las fechas no estén vencidas
								If msg = "" Then
									msg = msg & "Vencido: " & dra("NombreTipoDocumentoControl").ToString & " - " & DateTime.Parse(drp("FechaHasta").ToString).ToString("dd/MM/yyyy")
								Else
									msg = msg & vbNewLine & "Vencido: " & dra("NombreTipoDocumentoControl").ToString & " - " & DateTime.Parse(drp("FechaHasta").ToString).ToString("dd/MM/yyyy")
								End If
								rtbDatos.Text = msg
								btnAccesoDenegado.Visible = True
							Else    'Si no estan vencidas puede ingresar (siempre que no falte otro documento)    
								If msg = "" Then
									msg = msg & "OK :" & dra("NombreTipoDocumentoControl").ToString & " - " & DateTime.Parse(drp("FechaHasta").ToString).ToString("dd/MM/yyyy")
								Else
									msg = msg & vbNewLine & "OK :" & dra("NombreTipoDocumentoControl").ToString & " - " & DateTime.Parse(drp("FechaHasta").ToString).ToString("dd/MM/yyyy")
								End If
								rtbDatos.Text = msg
							End If
							TieneDocumento = True
							Exit For
						Else
							If Not Boolean.Parse(dra("Obligatorio").ToString) Then 'Si no es obligatorio puede ingresar con la demás documentacion OK
								TieneDocumento = True
							Else
								TieneDocumento = False
							End If
						End If
					Next
				End If
				' A non-mandatory document never counts as missing, whatever the inner loop left.
				' A mandatory one counts as present only when the loop reached a matching row and
				' left through Exit For.
				If Not Boolean.Parse(dra("Obligatorio").ToString) Then
					TieneDocumento = True
				End If

				'Si el documento es obligatorio, no se encontró y no tiene vigencia, deshabilito el acceso
				If Not TieneDocumento Then
					If msg = "" Then
						msg = msg & "Falta: " & dra("NombreTipoDocumentoControl").ToString
						Dim dgr As DataRow = dtgridempp.NewRow
						dgr.Item("NombreTipoDocumentoControl") = dra("NombreTipoDocumentoControl").ToString()
						dgr.Item("Detalle") = "Falta Ingresar el documento"
						dtgridempp.Rows.Add(dgr)
					Else
						msg = msg & vbNewLine & "Falta: " & dra("NombreTipoDocumentoControl").ToString
						Dim dgr As DataRow = dtgridempp.NewRow
						dgr.Item("NombreTipoDocumentoControl") = dra("NombreTipoDocumentoControl").ToString()
						dgr.Item("Detalle") = "Falta Ingresar el documento"
						dtgridempp.Rows.Add(dgr)
					End If
					rtbDatos.Text = msg
					btnAccesoDenegado.Visible = True
				End If
			Next

			'Control de estados del proveedor
			Dim oPrpvvedor As Proveedor = oPersona.Proveedor
			' Supplier filings are checked only when the person has a supplier, and each check
			' runs only when its Publicos flag is set. Only whether the filing date exists is
			' tested, not how old it is.
			If oPrpvvedor Is Nothing = False Then
				If Publicos.ProveedorRequiereFechaHigieneYSeguridad Then
					If Not oPrpvvedor.FechaHigSeg.HasValue Then
						Dim dgr As DataRow = dtgridempp.NewRow
						dgr.Item("NombreTipoDocumentoControl") = "Requisitos de Higiene y Seguridad"
						dgr.Item("Detalle") = "Falta Ingresar la fecha de presentación"
						msg = msg & vbNewLine & "Falta Ingresar la fecha de presentación de Requisitos de Higiene y Seguridad"
						rtbDatos.Text = msg
						dtgridempp.Rows.Add(dgr)
						btnAccesoDenegado.Visible = True
					End If
				End If
				If Publicos.ProveedorRequiereFechaResolucion559 Then
					If Not oPrpvvedor.FechaRes559.HasValue Then
						Dim dgr As DataRow = dtgridempp.NewRow
						dgr.Item("NombreTipoDocumentoControl") = "Estado ante la resolución 559/09"
						dgr.Item("Detalle") = "Falta Ingresar la fecha de presentación"
						msg = msg & vbNewLine & "Falta Ingresar la fecha de presentación de Estado ante la resolución 559/09"
						rtbDatos.Text = msg
						dtgridempp.Rows.Add(dgr)
						btnAccesoDenegado.Visible = True
					End If
				End If
				If Publicos.ProveedorRequiereFechaIndiceIncidencia Then
					If Not oPrpvvedor.FechaIndiceInc.HasValue Then
						Dim dgr As DataRow = dtgridempp.NewRow
						dgr.Item("NombreTipoDocumentoControl") = "Indice de Incidencia y Siniestralidad"
						dgr.Item("Detalle") = "Falta Ingresar la fecha de presentación"
						msg = msg & vbNewLine & "Falta Ingresar la fecha de presentación de Indice de Incidencia y Siniestralidad"
						rtbDatos.Text = msg
						dtgridempp.Rows.Add(dgr)
						btnAccesoDenegado.Visible = True
					End If
				End If
				If Publicos.ProveedorRequiereFechaIndemnidad Then
					If Not oPrpvvedor.FechaIndemnidad.HasValue Then
						Dim dgr As DataRow = dtgridempp.NewRow
						dgr.Item("NombreTipoDocumentoControl") = "Indemnidad"
						dgr.Item("Detalle") = "Falta Ingresar la fecha de presentación"
						msg = msg & vbNewLine & "Falta Ingresar la fecha de presentación de Indemnidad"
						rtbDatos.Text = msg
						dtgridempp.Rows.Add(dgr)
						btnAccesoDenegado.Visible = True
					End If
				End If
			End If

			' TieneDocumento holds only the result for the last required document in dtActivas,
			' and is False when there are none. An expired document still leaves it True, so
			' expiry blocks entry only through the deny button being visible.
			If TieneDocumento And btnAccesoDenegado.Visible = False Then 'Si no tiene ningun documento vencido
				btnAccesoPermitido.Visible = True
			ElseIf btnAccesoDenegado.Visible Then
				btnAccesoPermitido.Visible = False
			End If
			'Hago el control del VtoInduccSeguridad
			If oTipoAcceso.ControlaVtoInduccSeg Then
				' The colour uses the picker value, which holds the row's date only if the row had
				' one.
				ColorFechaVtoInduccSeguridad(dtpFechaVtoInduccSeguridad.Value.Date)
				'pregunto si la fecha a controlar es menor a la fecha del día entonces no puede ingresar
				If Not String.IsNullOrEmpty(dr.Cells("FechaVtoInduccSeguridad").Value.ToString) AndAlso dtpFechaVtoInduccSeguridad.Value.Date < Date.Now.Date Then
					btnAccesoPermitido.Visible = False
					btnAccesoDenegado.Visible = True
					msg = msg & vbNewLine & "Vencida Fecha Vto Inducción Seguridad: " & CDate(dr.Cells("FechaVtoInduccSeguridad").Value.ToString)
					rtbDatos.Text = msg
				Else
					' An empty induction date in the row blocks entry even when the picker's
					' leftover value is not in the past.
					If Not String.IsNullOrEmpty(dr.Cells("FechaVtoInduccSeguridad").Value.ToString) Then
						msg = msg & vbNewLine & "Fecha Vto Inducción Seguridad: " & CDate(dr.Cells("FechaVtoInduccSeguridad").Value.ToString)
					Else
						msg = msg & vbNewLine & "Fecha Vto Inducción Seguridad: " & "Falta ingresar"
						btnAccesoPermitido.Visible = False
						btnAccesoDenegado.Visible = True
					End If
					rtbDatos.Text = msg
				End If
			End If
			'Visualizo los documentos de la persona y empresa, observados
			ugDetalle.DataSource = dtgridempp
			Dim dias As Int64 = 0
			'Coloro con los colores de semaforo las observaciones de documentos
			For Each rowx As Infragistics.Win.UltraWinGrid.UltraGridRow In ugDetalle.Rows
				' White text is the default for every row; only the yellow branch switches it to
				' black for contrast.
				rowx.Cells("NombreTipoDocumentoControl").Appearance.ForeColor = Color.White
				' Rows added for missing documents or supplier filings have no FechaHasta and end
				' up here.
				If rowx.Cells("FechaHasta").Value.ToString = Nothing Then                     'FALTA
					rowx.Cells("NombreTipoDocumentoControl").Appearance.BackColor = Color.Red         'La rojo
				Else
					' dias counts days from now to FechaHasta. With SemaforoRojo = 0 and
					' SemaforoAmarillo = 15, 0 days gives red, 10 gives yellow and 20 gives green.
					dias = DateDiff(DateInterval.Day, Date.Now, Date.Parse(rowx.Cells("FechaHasta").Value.ToString))   'le resto a la fecha de caducidad del documento la fecha del sistema
					If dias <= Publicos.SemaforoRojo Then
						rowx.Cells("NombreTipoDocumentoControl").Appearance.BackColor = Color.Red         'La pinto de rojo. Ya esta vencida.
					ElseIf dias > Publicos.SemaforoRojo And dias <= Publicos.SemaforoAmarillo Then
						rowx.Cells("NombreTipoDocumentoControl").Appearance.BackColor = Color.Yellow      'La pinto el amarillo,
						rowx.Cells("NombreTipoDocumentoControl").Appearance.ForeColor = Color.Black
					ElseIf dias > Publicos.SemaforoAmarillo Then
						rowx.Cells("NombreTipoDocumentoControl").Appearance.BackColor = Color.Green       'La pinto de verde.Esta correcta.
					End If
				End If

			Next

		End Sub

		''' <summary>
		''' Fills the responsible employee in both the controls and _entidad.PersonaResponsable;
		''' that object and its TipoDocPersona must already exist.
		''' </summary>
		Private Sub CargarDatosEmpleado(ByVal dr As DataGridViewRow)

			cmbTipoDocEmpleado.Text = dr.Cells("TipoDocPersona").Value.ToString
			_entidad.PersonaResponsable.TipoDocPersona.TipoDocumento = dr.Cells("TipoDocPersona").Value.ToString
			' Long.Parse throws FormatException on non-numeric text. The round trip drops leading
			' zeros: "00123456" becomes "123456" in both the box and the entity.
			bscNroDocResponsable.Text = Long.Parse(dr.Cells("NroDocPersona").Value.ToString).ToString
			_entidad.PersonaResponsable.NroDocPersona = Long.Parse(dr.Cells("NroDocPersona").Value.ToString)
			bscResponsableNombre.Text = dr.Cells("NombrePersona").Value.ToString
			_entidad.PersonaResponsable.NombrePersona = dr.Cells("NombrePersona").Value.ToString
			txtCelular.Text = dr.Cells("Celular").Value.ToString
			_entidad.PersonaResponsable.Celular = dr.Cells("Celular").Value.ToString
			txtTelefonoPropietario.Text = dr.Cells("Telefono").Value.ToString
			_entidad.PersonaResponsable.Telefono = dr.Cells("Telefono").Value.ToString

		End Sub

		''' <summary>
		''' Whole days from today to expiry: past dates are red, 0 up to DiasVencSeguroVehiculo
		''' yellow, later green. With DiasVencSeguroVehiculo = 30, yesterday gives -1 (red), today 0
		''' (yellow), and 45 days ahead green.
		''' </summary>
		Private Sub ColorSeguro(ByVal FechaSeguro As Date)
			Dim dias As Int64
			'Coloro la FechaSeguro
			dias = DateDiff(DateInterval.Day, Date.Today, FechaSeguro)
			If dias < 0 Then
				lblEstadoSeguro.BackColor = Color.Red
				lblEstadoSeguro.Text = "Seg. Vencido"
			ElseIf dias >= 0 And dias <= Publicos.DiasVencSeguroVehiculo Then
				lblEstadoSeguro.BackColor = Color.Yellow
				lblEstadoSeguro.Text = "Seg.A Vencer"
			Else
				lblEstadoSeguro.BackColor = Color.Green
				lblEstadoSeguro.Text = "Seguro OK"
			End If
		End Sub

		''' <summary>
		''' The induction label has its own thresholds, and a value at or below the red one is red.
		''' With a red threshold of 0, an induction expiring today is red.
		''' </summary>
		Private Sub ColorFechaVtoInduccSeguridad(ByVal FechaVtoInduccSeguridad As Date)
			Dim dias As Int64
			'Coloro la FechaVtoInduccSeguridad
			dias = DateDiff(DateInterval.Day, Date.Today, FechaVtoInduccSeguridad)
			If dias <= Publicos.SemaforoRojoVtoInduccSeguridad Then
				lblFechaVtoInduccSeguridad.BackColor = Color.Red
			ElseIf dias > Publicos.SemaforoRojoVtoInduccSeguridad And dias <= Publicos.SemaforoAmarilloVtoInduccSeguridad Then
				lblFechaVtoInduccSeguridad.BackColor = Color.Yellow
				lblFechaVtoInduccSeguridad.ForeColor = Color.Black
			ElseIf dias > Publicos.SemaforoAmarilloVtoInduccSeguridad Then
				lblFechaVtoInduccSeguridad.BackColor = Color.ForestGreen
			End If
		End Sub

		''' <summary>
		''' RUTA and VTV reuse the insurance threshold DiasVencSeguroVehiculo. A hidden picker means
		''' there is no date, so the label goes back to its default colour and text.
		''' </summary>
		Private Sub ColorRuta(ByVal FechaRUTA As Date)
			If dtpRUTA.Visible Then
				Dim dias As Int64
				'Coloro la FechaRUTA
				dias = DateDiff(DateInterval.Day, Date.Today, FechaRUTA)
				If dias < 0 Then
					lblRUTA.BackColor = Color.Red
					lblRUTA.Text = "RUTA Vencido"
				ElseIf dias >= 0 And dias <= Publicos.DiasVencSeguroVehiculo Then
					lblRUTA.BackColor = Color.Yellow
					lblRUTA.Text = "RUTA A Vencer"
				Else
					lblRUTA.BackColor = Color.Green
					lblRUTA.Text = "RUTA OK"
				End If
			Else 'Dejo el label con el color que tenia por default
				lblRUTA.BackColor = SystemColors.Control
				lblRUTA.Text = "RUTA"
			End If
		End Sub

		Private Sub ColorVTV(ByVal FechaVTV As Date)
			If dtpVTV.Visible Then
				Dim dias As Int64
				'Coloro la FechaVTV
				dias = DateDiff(DateInterval.Day, Date.Today, FechaVTV)
				If dias < 0 Then
					lblVTV.BackColor = Color.Red
					lblVTV.Text = "VTV Vencido"
				ElseIf dias >= 0 And dias <= Publicos.DiasVencSeguroVehiculo Then
					lblVTV.BackColor = Color.Yellow
					lblVTV.Text = "VTV A Vencer"
				Else
					lblVTV.BackColor = Color.Green
					lblVTV.Text = "VTV OK"
				End If
			Else 'Dejo el label con el color que tenia por default
				lblVTV.BackColor = SystemColors.Control
				lblVTV.Text = "VTV"
			End If
		End Sub

		Private Sub CargarDatosVehiculo(ByVal dr As DataGridViewRow)
			txtMarcaVehiculo.Text = dr.Cells("NombreMarcaVehiculo").Value.ToString
			txtModeloVehiculo.Text = dr.Cells("NombreModeloVehiculo").Value.ToString
			txtColorVehiculo.Text = dr.Cells("Color").Value.ToString
			' Date.MinValue, compared as text, marks a missing insurance date; the picker then
			' keeps its previous value.
			If dr.Cells("VencimientoSeguro").Value.ToString <> Date.MinValue.ToString Then
				dtpFechaVencimientoSeguro.Value = CDate(dr.Cells("VencimientoSeguro").Value.ToString)
			End If
			'Muestro y cargo la RUTA si es que tiene
			If dr.Cells("RUTA").Value.ToString <> Nothing And dr.Cells("RUTA").Value.ToString <> Date.MinValue.ToString Then
				' Visibility has to be set before ColorRuta and ColorVTV run below, since they use
				' Visible to decide whether the date counts.
				dtpRUTA.Visible = True
				dtpRUTA.Value = CDate(dr.Cells("RUTA").Value.ToString)
			Else
				dtpRUTA.Visible = False 'Sino el campo esta vació, oculto el control
			End If
			'Muestro y cargo la VTV si es que tiene
			If dr.Cells("VTV").Value.ToString <> Nothing And dr.Cells("VTV").Value.ToString <> Date.MinValue.ToString Then
				dtpVTV.Visible = True
				dtpVTV.Value = CDate(dr.Cells("VTV").Value.ToString)
			Else
				dtpVTV.Visible = False  'Sino el campo esta vació, oculto el control
			End If

			bscPatente.Text = dr.Cells("PatenteVehiculo").Value.ToString
			'Si la patente no esta vacia
			If Not bscPatente.Text = "" Then
				ColorSeguro(dtpFechaVencimientoSeguro.Value)
				ColorRuta(dtpRUTA.Value)            'Controlo el color de la RUTA
				ColorVTV(dtpVTV.Value)              'Controlo el color de la VTV
			End If

			_entidad.PatenteVehiculoIngreso = bscPatente.Text
			' Choosing a vehicle means the visitor is not on foot, so the walking flag and its
			' checkbox are cleared together.
			_entidad.CaminandoIngreso = False
			chbCaminando.Checked = False
		End Sub
		''' <summary>
		''' The exit side loads only the descriptive fields and the plate, with no expiry colouring
		''' and no RUTA or VTV.
		''' </summary>
		Private Sub CargarDatosVehiculoEgreso(ByVal dr As DataGridViewRow)
			txtMarcaEgreso.Text = dr.Cells("NombreMarcaVehiculo").Value.ToString
			txtModeloEgreso.Text = dr.Cells("NombreModeloVehiculo").Value.ToString
			txtColorEgreso.Text = dr.Cells("Color").Value.ToString
			If dr.Cells("VencimientoSeguro").Value.ToString <> Date.MinValue.ToString Then
				dtpFechaVencimientoSeguroEgreso.Value = CDate(dr.Cells("VencimientoSeguro").Value.ToString)
			End If
			bscPatenteEgreso.Text = dr.Cells("PatenteVehiculo").Value.ToString
			_entidad.PatenteVehiculoEgreso = bscPatenteEgreso.Text
		End Sub

		''' <summary>
		''' Clears only the entry vehicle search and its text fields; pickers, labels and exit
		''' fields are left as they are.
		''' </summary>
		Private Sub LimpiarCampos()
			bscPatente.Datos = Nothing
			bscPatente.Text = ""
			_entidad.PatenteVehiculoIngreso = ""
			txtMarcaVehiculo.Text = ""
			txtModeloVehiculo.Text = ""
			txtColorVehiculo.Text = ""
		End Sub

	End Class
End Namespace
