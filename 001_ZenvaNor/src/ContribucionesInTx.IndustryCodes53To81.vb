Imports Newtonsoft.Json
Imports System.Security.Cryptography.X509Certificates
Imports sw = System.Windows.Forms
Imports sd = System.Drawing
Imports System.Net.Security

Partial Public Class ContribucionesInTx
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Adds the eight 53xx codes, 5311 through 5331, in ascending order; because Items.Add appends,
    ''' 5311 lands directly after whatever an earlier fill left, and 5331 stays last until another
    ''' method runs.
    ''' </summary>
    Private Sub FillLine53()
        ComboBox3.Items.Add("5311 Alquiler sin intermediación de viviendas y otros inmuebles")
        ComboBox3.Items.Add("5312 Inmobiliarias y corredores de bienes raíces")
        ComboBox3.Items.Add("5313 Servicios relacionados con los servicios inmobiliarios")
        ' The third digit of the code changes here from 1 to 2, and the next group follows the
        ' previous one with no separator item between them.
        ComboBox3.Items.Add("5321 Alquiler de automóviles, camiones y otros transportes terrestres")
        ComboBox3.Items.Add("5322 Alquiler de artículos para el hogar")
        ComboBox3.Items.Add("5323 Centros generales de alquiler")
        ComboBox3.Items.Add("5324 Alquiler de maquinaria y equipo industrial, comercial y de servicios")
        ComboBox3.Items.Add("5331 Servicios de alquiler de marcas registradas, patentes y franquicias")

    End Sub

    ''' <summary>
    ''' Adds the nine 54xx codes, 5411 to 5419, one for each consecutive fourth digit; the first two
    ''' characters of every string match the method's suffix, which keeps each method's block
    ''' grouped by sector prefix.
    ''' </summary>
    Private Sub FillLine54()
        ComboBox3.Items.Add("5411 Servicios legales")
        ComboBox3.Items.Add("5412 Servicios de contabilidad, auditoría y servicios relacionados")
        ComboBox3.Items.Add("5413 Servicios de arquitectura, ingeniería y actividades relacionadas")
        ComboBox3.Items.Add("5414 Diseño especializado")
        ComboBox3.Items.Add("5415 Servicios de consultoría en computación")
        ComboBox3.Items.Add("5416 Servicios de consultoría administrativa, científica y técnica")
        ComboBox3.Items.Add("5417 Servicios de investigación científica y desarrollo")
        ComboBox3.Items.Add("5418 Servicios de publicidad y actividades relacionadas")
        ComboBox3.Items.Add("5419 Otros servicios profesionales, científicos y técnicos")

    End Sub

    ''' <summary>
    ''' Adds a single entry, so this sector adds exactly one item: if the list held 17 items after
    ''' FillLine53 and FillLine54 ran (8 plus 9), it holds 18 afterwards.
    ''' </summary>
    Private Sub FillLine55()
        ComboBox3.Items.Add("5511 Dirección de corporativos y empresas")

    End Sub

    ''' <summary>
    ''' Adds nine 56xx codes, 5611 through 5629, moving from the 561x group to the 562x group at
    ''' 5621 while keeping ascending order.
    ''' </summary>
    Private Sub FillLine56()
        ComboBox3.Items.Add("5611 Servicios de administración de negocios")
        ComboBox3.Items.Add("5612 Servicios combinados de apoyo en instalaciones")
        ComboBox3.Items.Add("5614 Servicios de apoyo secretarial, fotocopiado, cobranza, investigación crediticia y similares")
        ComboBox3.Items.Add("5615 Agencias de viajes y servicios de reservaciones")
        ComboBox3.Items.Add("5616 Servicios de investigación, protección y seguridad")
        ComboBox3.Items.Add("5617 Servicios de limpieza")
        ComboBox3.Items.Add("5619 Otros servicios de apoyo a los negocios")
        ComboBox3.Items.Add("5621 Manejo de desechos y servicios de remediación")
        ComboBox3.Items.Add("5629 Otros servicios de manejos de desechos")

    End Sub

    ''' <summary>
    ''' Adds the seven 61xx codes, 6111 to 6117, with consecutive fourth digits.
    ''' </summary>
    Private Sub FillLine61()
        ComboBox3.Items.Add("6111 Escuelas de educación elemental y básica")
        ComboBox3.Items.Add("6112 Escuelas de educación postbachillerato no universitaria")
        ComboBox3.Items.Add("6113 Escuelas de educación superior")
        ComboBox3.Items.Add("6114 Escuelas comerciales, de computación y de capacitación para ejecutivos")
        ComboBox3.Items.Add("6115 Escuelas de oficios")
        ComboBox3.Items.Add("6116 Otros servicios educativos")
        ComboBox3.Items.Add("6117 Servicios de apoyo a la educación")

    End Sub

    ''' <summary>
    ''' Adds sixteen 62xx codes across the 621x, 622x, 623x and 624x groups, the largest block in
    ''' the list; in each string the first four characters, for example 6244, are the code and the
    ''' fifth is a space.
    ''' </summary>
    Private Sub FillLine62()
        ComboBox3.Items.Add("6211 Consultorios médicos")
        ComboBox3.Items.Add("6212 Consultorios dentales")
        ComboBox3.Items.Add("6213 Otros consultorios para el cuidado de la salud")
        ComboBox3.Items.Add("6214 Centros para la atención de pacientes que no requieren hospitalización")
        ComboBox3.Items.Add("6215 Laboratorios médicos y de diagnóstico")
        ComboBox3.Items.Add("6216 Servicios de enfermería a domicilio")
        ComboBox3.Items.Add("6219 Servicios de médicos ambulatorios")
        ComboBox3.Items.Add("6221 Hospitales generales y hospitales de intervenciones quirúrgicas")
        ComboBox3.Items.Add("6222 Hospitales psiquiátricos y para el tratamiento por abuso de substancias")
        ComboBox3.Items.Add("6231 Residencias con cuidados de enfermeras")
        ComboBox3.Items.Add("6232 Residencias para el cuidado de personas con problemas de retardo mental, salud mental y abuso de sustancias")
        ComboBox3.Items.Add("6233 Asilos y otras residencias para el cuidado de ancianos y discapacitados")
        ComboBox3.Items.Add("6239 Orfanatos y otras residencias de asistencia social")
        ComboBox3.Items.Add("6242 Servicios comunitarios de alimentación, refugio y de emergencia")
        ComboBox3.Items.Add("6243 Servicios de capacitación vocacional")
        ComboBox3.Items.Add("6244 Servicios de cuidado de niños")

    End Sub

    ''' <summary>
    ''' Adds nine 71xx codes, 7111 to 7139, spread over the 711x, 712x and 713x groups in ascending
    ''' order.
    ''' </summary>
    Private Sub FillLine71()
        ComboBox3.Items.Add("7111 Compañías y grupos de espectáculos artísticos")
        ComboBox3.Items.Add("7112 Deportistas y equipos deportivos profesionales y semiprofesionales")
        ComboBox3.Items.Add("7113 Promotores de espectáculos artísticos, deportivos y similares")
        ComboBox3.Items.Add("7114 Agentes y representantes de artistas, deportistas y similares")
        ComboBox3.Items.Add("7115 Artistas escritores y técnicos independientes")
        ComboBox3.Items.Add("7121 Museos, sitios históricos e instituciones similares")
        ComboBox3.Items.Add("7131 Parques con instalaciones recreativas y casas de juegos electrónicos")
        ComboBox3.Items.Add("7132 Casinos, loterías y otros juegos de azar")
        ComboBox3.Items.Add("7139 Otros servicios recreativos")

    End Sub


    ''' <summary>
    ''' Adds seven 72xx codes, three from 721x and then four from 722x, in ascending order.
    ''' </summary>
    Private Sub FillLine72()
        ComboBox3.Items.Add("7211 Hoteles, moteles y similares")
        ComboBox3.Items.Add("7212 Campamentos y albergues recreativos")
        ComboBox3.Items.Add("7213 Pensiones y casas de huéspedes")
        ComboBox3.Items.Add("7221 Restaurantes con servicio de meseros")
        ComboBox3.Items.Add("7222 Restaurantes de autoservicio y de comida para llevar")
        ComboBox3.Items.Add("7223 Servicios de preparación de alimentos por encargo")
        ComboBox3.Items.Add("7224 Centros nocturnos, bares, cantinas y similares")

    End Sub

    ''' <summary>
    ''' Adds fourteen 81xx codes, 8111 through 8141, across the 811x, 812x, 813x and 814x groups;
    ''' like every other fill method it neither clears nor checks for existing entries, so running
    ''' it again repeats all fourteen.
    ''' </summary>
    Private Sub FillLine81()
        ComboBox3.Items.Add("8111 Reparación y mantenimiento de automóviles y camiones")
        ComboBox3.Items.Add("8112 Reparación y mantenimiento de equipo electrónico y de equipo de precisión")
        ComboBox3.Items.Add("8113 Reparación y mantenimiento de maquinaria y equipo comercial e industrial")
        ComboBox3.Items.Add("8114 Reparación y mantenimiento de artículos para el hogar y personales")
        ComboBox3.Items.Add("8121 Servicios de cuidado personal")
        ComboBox3.Items.Add("8122 Servicios funerarios y administración de cementerios")
        ComboBox3.Items.Add("8123 Lavanderías y tintorerías")
        ComboBox3.Items.Add("8129 Otros servicios personales")
        ComboBox3.Items.Add("8131 Organizaciones religiosas")
        ComboBox3.Items.Add("8132 Organizaciones benéficas")
        ComboBox3.Items.Add("8133 Organizaciones sociales para un fin específico")
        ComboBox3.Items.Add("8134 Organizaciones civiles")
        ComboBox3.Items.Add("8139 Organizaciones de negocios, profesionales y políticas")
        ComboBox3.Items.Add("8141 Hogares con empleados domésticos")

    End Sub


End Class
