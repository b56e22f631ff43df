# -*- coding: utf-8 -*-
"""Texts of the labels whose designers read them from the form's .resx (make_resx.py).
Written in the style of each form, from what the form's own code does."""

# The amended-return forms (941-PR-X, 943-PR-X, 944-PR-X) share the structure of Parts 1-2 and 4.
_X_COMUN = {
    'Label36.Text': 'Reclamación. Marque este encasillado si declaró en exceso contribuciones en el Formulario {f} y '
                    'desea pedir un reembolso o una reducción de la cantidad declarada en exceso. No marque este '
                    'encasillado si está corrigiendo SOLAMENTE cantidades declaradas de menos.',
    'Label44.Text': 'Le pagué a cada empleado afectado su parte de la contribución al Seguro Social y al Medicare '
                    'declarada en exceso. En el caso de correcciones de años anteriores, obtuve de cada empleado una '
                    'declaración por escrito en la que indica que no ha reclamado ni reclamará un reembolso o crédito '
                    'por la cantidad cobrada en exceso.',
    'Label45.Text': 'Los ajustes de las contribuciones al Seguro Social y al Medicare declaradas en exceso excluyen la '
                    'parte de años anteriores correspondiente a los empleados de quienes no pude obtener la '
                    'declaración por escrito descrita en la línea 4a.',
    'Label47.Text': 'Si marcó la línea 2 porque está reclamando un reembolso o una reducción de cantidades declaradas '
                    'en exceso, marque todos los encasillados que le correspondan. Tiene que marcar al menos uno. '
                    'Certifico que:',
    'Label49.Text': 'Le reembolsé a cada empleado afectado su parte de la contribución al Seguro Social y al Medicare '
                    'declarada en exceso y, en el caso de correcciones de años anteriores, obtuve de cada empleado una '
                    'declaración por escrito en la que indica que no ha reclamado ni reclamará un reembolso o crédito '
                    'por la cantidad cobrada en exceso.',
    'Label50.Text': 'Tengo el consentimiento por escrito de cada empleado afectado para radicar una reclamación de '
                    'reembolso de su parte de la contribución al Seguro Social y al Medicare. En el caso de '
                    'correcciones de años anteriores, también obtuve de cada empleado una declaración por escrito en '
                    'la que indica que no ha reclamado ni reclamará un reembolso o crédito por la cantidad cobrada en '
                    'exceso.',
    'Label51.Text': 'La reclamación de las contribuciones al Seguro Social y al Medicare es solamente por la parte del '
                    'patrono. Excluye la parte de los empleados a quienes no pude localizar o que no me dieron su '
                    'consentimiento por escrito para radicar la reclamación.',
    'Label33.Text': 'Marque aquí si alguna de las correcciones que anotó en una línea incluye tanto cantidades '
                    'declaradas de menos como cantidades declaradas en exceso. Explique ambas en la línea {exp}.',
    'Label1.Text': 'Use esta planilla para corregir errores en un Formulario {f} radicado anteriormente. Escoja el {per} '
                   'que va a corregir, anote en la Columna 1 las cantidades corregidas y en la Columna 2 las que '
                   'declaró originalmente; la diferencia pasa a la Columna 3. Radique esta planilla por separado; no '
                   'la incluya con el Formulario {f}.',
}

def _x(f, per, exp, extra):
    d = {k: v.format(f=f, per=per, exp=exp) for k, v in _X_COMUN.items()}
    d.update(extra)
    return d

TEXTS = {
    # ------------------------------------------------------------------ 94x-X corrections
    'Contribuciones941X': _x('941-PR', 'trimestre', '43', {
        'Label35.Text': 'Declaración ajustada del patrono. Marque este encasillado si declaró en exceso contribuciones '
                        'en el Formulario 941-PR y desea usar el procedimiento de ajuste para aplicar la cantidad en '
                        'exceso como crédito al Formulario 941-PR del período en que radica esta planilla.',
        'Label42.Text': 'Si marcó la línea 1 porque está ajustando cantidades declaradas en exceso, marque todos los '
                        'encasillados que le correspondan. Tiene que marcar al menos uno. Certifico que:',
        'Label68.Text': 'Nota: Si solamente está corrigiendo cantidades declaradas de menos, pase a la Parte 3 y deje '
                        'en blanco las líneas 4 y 5.',
    }),
    'Contribuciones943X': _x('943-PR', 'año', '21', {
        'Label35.Text': 'Declaración ajustada del patrono. Marque este encasillado si declaró en exceso contribuciones '
                        'en el Formulario 943-PR y desea usar el procedimiento de ajuste para aplicar la cantidad en '
                        'exceso como crédito al Formulario 943-PR del año en que radica esta planilla. No marque este '
                        'encasillado si está corrigiendo SOLAMENTE cantidades declaradas de menos.',
        'Label37.Text': 'Certifico que he radicado, o radicaré, el Formulario 499R-2/W-2PR, Comprobante de Retención, '
                        'o el Formulario 499R-2c/W-2cPR, Corrección al Comprobante de Retención, tal como se requiere.',
        'Label11.Text': 'Nota: Si solamente está corrigiendo cantidades declaradas de menos, pase a la Parte III y '
                        'deje en blanco las líneas 4 y 5.',
        'Label100.Text': 'Total. Si la línea 18 es menos de cero: si marcó la línea 1, ésa es la cantidad que desea que '
                         'se le acredite en el Formulario 943-PR del año en que radica esta planilla; si marcó la línea '
                         '2, ésa es la cantidad que desea que se le reembolse o se le reduzca. Si la línea 18 es más de '
                         'cero, ésa es la cantidad que adeuda: páguela al radicar esta planilla.',
    }),
    'Contribuciones944X': _x('944(SP)', 'año', '23', {
        'Label35.Text': 'Declaración ajustada del patrono. Marque este encasillado si declaró en exceso contribuciones '
                        'en el Formulario 944(SP) y desea usar el procedimiento de ajuste para aplicar la cantidad en '
                        'exceso como crédito al Formulario 944(SP) del año en que radica esta planilla. No marque este '
                        'encasillado si está corrigiendo SOLAMENTE cantidades declaradas de menos.',
        'Label37.Text': 'Certifico que he radicado, o radicaré, el Formulario 499R-2/W-2PR, Comprobante de Retención, '
                        'o el Formulario 499R-2c/W-2cPR, Corrección al Comprobante de Retención, tal como se requiere.',
        'Label11.Text': 'Nota: Si solamente está corrigiendo cantidades declaradas de menos, pase a la Parte III y '
                        'deje en blanco las líneas 4 y 5.',
        'Label100.Text': 'Total. Si el total es menos de cero: si marcó la línea 1, ésa es la cantidad que desea que se '
                         'le acredite en el Formulario 944(SP) del año en que radica esta planilla; si marcó la línea '
                         '2, ésa es la cantidad que desea que se le reembolse o se le reduzca. Si el total es más de '
                         'cero, ésa es la cantidad que adeuda: páguela al radicar esta planilla.',
    }),
    # ------------------------------------------------------------------ electronic filing
    'Contribuciones940': {
        'Label129.Text': 'IMPORTANTE: Antes de transmitir, revise la planilla en PDF y verifique que toda la '
                         'información esté correcta. Una vez el IRS acepte la planilla no se puede volver a '
                         'transmitir. No cierre esta pantalla ni apague la computadora hasta que aparezca el '
                         'resultado del IRS.',
        'Label31.Text': 'La transmisión electrónica de la planilla 940-PR se hace a nombre del patrono con la '
                        'información que aparece en esta pantalla y en los datos de la compañía.\r\n\r\n'
                        'Al presionar Aceptar, usted confirma que:\r\n\r\n'
                        '1. Revisó la planilla y la información a someter al IRS es correcta y completa.\r\n\r\n'
                        '2. Está autorizado por el patrono para someter esta planilla a su nombre.\r\n\r\n'
                        '3. Entiende que el programa solamente prepara y envía la planilla con los datos entrados; '
                        'la responsabilidad por la exactitud de la información y por el pago de las contribuciones '
                        'es del patrono.\r\n\r\n'
                        '4. Verificará el resultado de la transmisión y, si el IRS rechaza la planilla, hará las '
                        'correcciones necesarias y la transmitirá nuevamente.\r\n\r\n'
                        'Este aviso se muestra una sola vez. Presione Aceptar para continuar o Salir para regresar.',
    },
    'Contribuciones944': {
        'Label129.Text': 'IMPORTANTE: Antes de transmitir, revise la planilla en PDF y verifique que toda la '
                         'información esté correcta. Una vez el IRS acepte la planilla no se puede volver a '
                         'transmitir; cualquier corrección tendrá que hacerse con la planilla de corrección '
                         '(944-X). No cierre esta pantalla ni apague la computadora hasta que aparezca el resultado '
                         'del IRS.',
    },
    # ------------------------------------------------------------------ W-2
    'ContribucionesW2': {
        'Label75.Text': 'Desde el año 2021 los Comprobantes de Retención (499R-2/W-2PR) se someten al Departamento de '
                        'Hacienda por medio de SURI. Este proceso prepara el archivo con los datos de los empleados '
                        'para que lo suba en SURI.',
        'Label41.Text': 'Para los años 2019 y 2020 los Comprobantes de Retención (499R-2/W-2PR) se someten al '
                        'Departamento de Hacienda por medio de SURI. Este proceso prepara el archivo en Excel con los '
                        'datos de los empleados para que lo suba en SURI.',
    },
    # ------------------------------------------------------------------ other forms
    'CalculateHoursDay': {
        'label1.Text': 'Entre la hora de entrada y la de salida de cada día (ej. 8:00 y 4:30). Con Minutos separe '
                       'horas y minutos con \':\'; con Decimal use \'.\' (ej. 8.5). El total de la línea se calcula '
                       'al salir de la celda.',
    },
    'Contrasena': {
        'Label17.Text': 'La contraseña protege la entrada a esta compañía y se guarda en clave en los datos de la '
                        'compañía, por lo que el programa no la puede mostrar. Si la olvidó, comuníquese con Soporte '
                        'Técnico. Tenga a mano el nombre de la compañía y su número patronal para verificar que usted '
                        'está autorizado.',
        'Label18.Text': 'Soporte Técnico le indicará cómo eliminar la contraseña. Luego podrá entrar a la compañía y '
                        'registrar una contraseña nueva desde este módulo.',
    },
    'CrearEditarComp': {
        'Label39.Text': 'Entre los datos de la compañía tal como aparecen en sus registros del Departamento de '
                        'Hacienda y del IRS. Esta información se imprime en las planillas, los comprobantes de '
                        'retención y los cheques, y los números patronales son necesarios para prepararlos.',
    },
    'ExportarQBW': {
        'Label25.Text': 'Los siguientes números de cheques ya aparecen en Quickbooks\r\n\r\n'
                        'Si continúa, los mismos se utilizarán nuevamente.\r\n\r\n'
                        'Presione \'Usar\' para continuar o puede Cancelar',
    },
    'LoginScreen': {
        'Label1.Text': 'Si marca "Mantenerme Logging", el programa recordará su acceso en esta computadora y no le '
                       'pedirá las credenciales durante los días que escoja. No lo marque si otras personas usan '
                       'esta computadora.',
    },
    'Mantenimiento': {
        'Label12.Text': 'Esta utilidad verifica los récords de los empleados y recalcula las bases contributivas '
                        '(cantidades sujetas) de las nóminas ya entradas. Si la verificación encuentra errores en los '
                        'récords de empleados, se muestran para que los corrija antes de recalcular.',
    },
    'MensajeEmpAgricola': {
        'Label2.Text': 'Las siguientes nóminas no están marcadas como agrícolas, pero la fecha o el empleado tienen '
                       'mayormente nóminas agrícolas. Revise si debían marcarse como agrícolas antes de continuar.',
    },
    'NominasPagoDir': {
        'Label3.Text': 'Antes del primer pago directo de cada empleado se envía un PreNote (transacción de prueba) '
                       'para verificar su número de ruta y su número de cuenta.',
        'Label4.Text': 'El archivo ACH incluye solamente a los empleados con el PreNote completado. Escoja el banco, '
                       'entre la fecha en que será efectivo el pago y procese el archivo; luego envíelo con el '
                       'programa de su banco.',
    },
    'ReiniciacionArchivos': {
        'Label2.Text': 'ADVERTENCIA: Se borrarán las nóminas, las planillas (940, 941, 943, W-2), los pagos de '
                       'planillas y la demás información de la compañía en uso. Los datos de empleados, la '
                       'configuración de cheques y comprobantes y los porcientos también se borran, a menos que los '
                       'marque abajo para dejarlos.',
    },
    'ValraNoActivateOnline': {
        'lblInstructions.Text': 'Entre el número de licencia y la contraseña (password) que recibió al adquirir el '
                                'programa y presione Activar Copia. Necesita conexión al Internet. Al completarse la '
                                'activación, el programa se cerrará para reiniciarse.',
    },
    'ValraNoDesactivar': {
        'Label1.Text': 'Este proceso desactiva la licencia en esta computadora para que pueda activarla en otra. '
                       'Necesita conexión al Internet. Luego de desactivarla tendrá que activar la licencia '
                       'nuevamente para utilizar el programa en esta computadora.',
    },
    'ConvertScr': {
        'Label12.Text': 'Esta utilidad convierte una compañía de Nóminas guardada en un archivo (.nmd) al sistema de '
                        'base de datos actual. Presione Seleccionar Compañía para escoger el archivo; la conversión '
                        'trabaja sobre una copia, así que el archivo original no se modifica. Luego presione '
                        'Convertir.\r\n\r\n'
                        'Se crea una compañía nueva con los datos del sistema, los datos generales, los empleados y '
                        'las nóminas, con los porcientos más recientes. Puede detener la conversión en cualquier '
                        'momento; si no termina completa, la compañía nueva no se guarda.\r\n\r\n'
                        'Al terminar, los datos de especialistas deben entrarse nuevamente.',
    },
}
