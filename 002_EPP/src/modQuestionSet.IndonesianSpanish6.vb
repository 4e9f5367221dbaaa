' Loads one of two 132-item questionnaires into the shared QS table, in Indonesian or in Spanish,
' by assigning one literal string to each index from 1 to 132. Both procedures write exactly the
' same index range and nothing else, so QS holds the questionnaire of whichever procedure ran
' last, and a later call replaces every entry an earlier one set. Index n holds question n of the
' loaded language. Neither procedure reads QS, clears it, or writes index 0 or any index above
' 132, so those slots keep what they held before. The assignments have no branches and do not
' depend on each other, so running either procedure twice gives the same result.
Option Strict Off
Option Explicit On

Partial Module modQuestionSet
    ''' <summary>
    ''' Writes the Indonesian texts into QS(1) through QS(132), in ascending order. There are no
    ''' parameters and no return value; the only effect is on QS, which must accept index 132. If QS
    ''' is an array with fewer than 133 elements, the first assignment past its upper bound throws.
    ''' The procedure then stops, leaving the lower slots already holding Indonesian text and the
    ''' remaining slots holding whatever they held before.
    ''' </summary>
    Public Sub setquestionnaireIndonesian6()
        '    questionnaireIndonesian
        QS(1) = "   Apakah Anda cenderung untuk melakukan sesuatu dengan cepat?"      '1
        ' The index inside QS(...) and the trailing numeric comment agree on every line, so
        ' question n can be found by searching for 'n. Inserting or removing an item means
        ' renumbering every later line in both procedures. Otherwise the same position no longer
        ' carries the same question in the two languages.
        QS(2) = "   Apakah Anda menyukai terlibat dalam aktifitas social?"          '2
        ' Every Indonesian literal starts with three spaces inside the quotes. Anything that
        ' displays, measures or compares a QS entry therefore receives those spaces as part of the
        ' text.
        QS(3) = "   Apakah amarah Anda cepat terkendali?"            '3
        QS(4) = "   Apakah Anda lebih suka menerima perintah daripada memerintah?"     '4
        QS(5) = "   Apakah Anda akan meneruskan pekerjaan Anda dengan segenap usaha Anda?"          '5
        QS(6) = "   Apakah Anda merasa bila semua orang mempunya ide dan norma yang sama akan sangat baik?" '6
        QS(7) = "   Apakah Anda menganggap diri Anda dapat menjaga emosi?"    '7
        ' Items on related themes tend to sit 22 indices apart. For example, 8, 30, 52, 74, 96 and
        ' 118 all deal with self-doubt, confidence, self-worth, inferiority or failure. Since 6 ×
        ' 22 = 132, the list runs through that spacing six times. Moving one text to another index
        ' changes which neighbours share its position in the cycle.
        QS(8) = "   Apakah Anda sering merasa ragu dengan kemampuan Anda?"            '8
        QS(9) = "   Apakan Anda sering merasa sangat sedih?"     '9
        QS(10) = "   Apakah Anda cenderung untuk meningkatkan diri Anda daripada tidak sama sekali?"     '10
        QS(11) = "   Apakah Anda sering merasa bahwa Anda tidak dapat mengkontrol arah hidup Anda?"  '11
        QS(12) = "   Apakah Anda selalu cemas tertular wabah penyakit?"       '12
        QS(13) = "   Apakah Anda sering merasa perlu untuk mengakui sesuatu yang telah Anda lakukan?"      '13
        QS(14) = "   Apakah penting untuk Anda bahwa segala sesuatu harus bersih dan teratur?"    '14
        QS(15) = "   Apakah kehidupan tanpa ada tantangan akan membosankan Anda?"  '15
        ' Not every Indonesian text opens with the same word. This one starts with a leading
        ' clause, as do 25, 53, 64, 70, 81 and 129, and the texts at 9 and 105 open with Apakan.
        ' Code or searches that rely on a fixed first word will miss these entries.
        QS(16) = "   Sebelum mengambil keputusan, apakah Anda dengan hati-hati mempertimbangkan keuntungan dan kerugiannya?"     '16
        QS(17) = "   Apakah Anda sering menunda melakukan sesuatu hingga waktunya hampir selesai?"  '17
        QS(18) = "   Apakah Anda akan mengupayakan segala upaya untuk membantu seseorang yang sedang mengalami kesulitan emosional?"       '18
        QS(19) = "   Apakah Anda ingin untuk belajar menerbangkan pesawat?"        '19
        QS(20) = "   Apakah Anda pernah merasa putus asa dan menangis?"        '20
        QS(21) = "   Apakah Anda tertarik untuk belajar sesuatu meskipun hal tersebut tidak berguna untuk kehidupan sehari-hari Anda?"    '21
        ' In this set, indices 22, 44, 66, 88, 110 and 132 each ask whether the respondent has
        ' ever done some small wrong, such as taking credit, cheating in a game or blaming someone
        ' else. That is every 22nd index.
        QS(22) = "   Apakah Anda pernah mendapatkan pujian atas apa yang orang lain lakukan?"  '22
        QS(23) = "   Apakah Anda merasa sangat bahagian ketika terlibat dalam pekerjaan yang membutuhkan banyak gerakan cepat?"   '23
        QS(24) = "   Apakah Anda lebih menjauh dan tertutup daripada orang lain?"    '24
        QS(25) = "   Ketika Anda marah dengan seseorang, apakah Anda menunggu tenang sebelum membicarakannya?"     '25
        QS(26) = "   Apakah Anda beropini dengan memaksa?"      '26
        QS(27) = "   Apakah Anda akan berusaha keras untuk maju?"    '27
        QS(28) = "   Apakah Anda pikir kebudayaan lain dapat mengajarkan kita cara hidup?"      '28
        ' Anger and its outward expression recur at 29, 51, 73, 95 and 117, which are 22 apart and
        ' follow index 7 on emotional control. Each remains a separate item even where the wording
        ' overlaps.
        QS(29) = "   Apakah Anda pernah mengalami saat-saat dimana Anda ingin berkelahi dengan seseorang?"    '29
        QS(30) = "   Apakah Anda biasanya yakin dengan diri Anda?"   '30
        QS(31) = "   Apakah Anda sering merasa depresi ketika bangun tidur dipagi hari?"       '31
        QS(32) = "   Apakah kehidupan sering terasa terlalu keras untuk Anda?"     '32
        QS(33) = "   Apakah Anda sering merasa bahwa Anda mempunyai pengaruh atas apa yang terjadi pada Anda?"   '33
        QS(34) = "   Apakah Anda sering merasa lemah?"     '34
        QS(35) = "   Apakah Anda sering merasa apa yang Anda lakukan salah dan jahat meskipun perasaan ini belum tentu benar?"       '35
        QS(36) = "   Apakah Anda merasa tidak nyaman bila tempat kerja Anda tidak rapi?"       '36
        QS(37) = "   Apakah Anda pernah meninggalkan seseorang yang berarti untuk Anda pada saat menyeberang jalan?"      '37
        ' Acting or speaking before thinking appears here and at 60 and 82, while 16 and 104 ask
        ' the opposite, about weighing things first. All of these indices differ by multiples of
        ' 22, as does 126. Texts that read alike or opposite are still distinct positions and must
        ' not be merged.
        QS(38) = "   Apakah Anda biasanya melakukan sesuatu atau berkata sesuatu tanpa memikirkannya terlebih dahulu?"    '38
        QS(39) = "   Apakah perlu waktu yang lama untuk Anda untuk memulai melakukan sesuatu?"        '39
        QS(40) = "   Apakah cinta lebih penting daripada kesuksesan?"    '40
        QS(41) = "   Apakah Anda akan mencoba paralayang?"   '41
        QS(42) = "   Apakah Anda sering ingin tahu tentang cara kerja mesin dan alat-alat elektronik lain?"     '42
        QS(43) = "   Apakah Anda menikmati pekerjaan yang membutuhkan banyak riset di perpustakaan?"      '43
        QS(44) = "   Apakah Anda pernah serakah mendapatkan sesuatu lebih daripada Anda membaginya?"  '44
        QS(45) = "   Apakah orang lain menilai Anda sebagai seseorang yang menarik?"      '45
        QS(46) = "   Apakah Anda senang bergaul dengan banyak orang?"         '46
        QS(47) = "   Apakah Anda cenderung melebih-lebihkan dan menambahkan informasi ketika sedang bercerita pada teman Anda?"      '47
        QS(48) = "   Apakah Anda lebih suka berada di belakang layer daripada muncul sebagai pemimpin?"    '48
        QS(49) = "   Apakah Anda terlalu sombong dalam kantor Anda?"          '49
        QS(50) = "   Apakah Anda percaya bahwa hanya ada satu agama saja yang paling benar?"  '50
        QS(51) = "   Apakah Anda pernah merasa bahwa Anda cenderung untuk melukai seseorang?"      '51
        QS(52) = "   Apakah Anda cenderung sering utnuk mempertanyakan berharganya diri Anda sebagai manusia?"            '52
        QS(53) = "   Secara umum, apakah Anda puas dengan kehidupan Anda?"    '53
        QS(54) = "   Apakah Anda sering merasa cemas yang berlebihan untuk hal-hal yang tidak terlalu penting?"    '54
        QS(55) = "   Apakah Anda sering merasa bahwa orang lain memberdayakan Anda?" '55
        QS(56) = "   Apakah Anda menderia rasa gelisah yang berlebihan?"    '56
        QS(57) = "   Apakah Anda sering berpikir bahwa Anda telah berlaku buruk pada seseorang di masa lalu?"       '57
        ' Tidiness and routine checking recur at 14, 36, 58, 80, 102 and 124, which again step by
        ' 22. This item about checking lights, appliances and taps before bed fits that sequence
        ' at 58.
        QS(58) = "   Apakah Anda dengan rutin memeriksa lampu, alat-lata dapur dan keran air sebelum Anda pergi tidur?"        '58
        QS(59) = "   Apakah Anda menyukai berkendara dnegan cepat?"     '59
        QS(60) = "   Apakah Anda seringkali berbicara sebelum berpikir?"    '60
        QS(61) = "   Apakah Anda biasanya punya kecenderungan untuk tidak konsisten dan tidak rapi pada pekerjaan Anda?"        '61
        QS(62) = "   Apakah Anda biasanya lebih mendahulukan kepentingan Anda daripada kepentingan orang lain?"      '62
        QS(63) = "   Apakah Anda seringkali bertindak sedikit berbahaya hanya untuk mendapatkan sensasi darinya?"     '63
        QS(64) = "   Semasa kecil Anda, apakah Anda sering bermain perang-perangan atau berkelahi?"  '64
        QS(65) = "   Apakah Anda merasa bosan dalam museum yang penuh dengan benda-benda kuno?"      '65
        QS(66) = "   Apakah Anda pernah mengambil sesuatu barang yang kecil yang merupakan milik orang lain?"    '66
        QS(67) = "   Apakah Anda selalu penuh energi dan semangat?"    '67
        QS(68) = "   Apakah Anda tertarik dengan kehebohan?"    '68
        QS(69) = "   Apakah Anda berpikir bahwa emosi Anda sangat terkontrol?"  '69
        QS(70) = "   Jika Anda menjadi panitia, apakah Anda akan cenderung untuk menguasai?"    '70
        QS(71) = "   Apakah Anda melihat diri Anda sebagai seorang yang ambisius?"        '71
        QS(72) = "   Apakah Anda merasa pasti tentang segala tingkah laku yang berhubungan dengan satu sebab?"       '72
        QS(73) = "   Apakah Anda terkadang menjadi sangat terganggu sehingga Anda memecahkan dan melempar barang-barang dalam rumah?" '73
        QS(74) = "   Apakah Anda menderita perasaan rendah diri?"     '74
        QS(75) = "   Apakah sudah lama Anda tidak merasa bahagia dan siap melakukan sesuatu?"        '75
        QS(76) = "   Apakah Anda merasa cemas yang berlebihan pada sesuatu yang mungkin terjadi?"       '76
        QS(77) = "   Apakah Anda sering merasa bahwa Anda adalah korban dari sesuatu kekuatan yang tidak dapat Anda kontrol?"    '77
        QS(78) = "   Apakah Anda sering terganggu dengan detak jantung Anda?" '78
        QS(79) = "   Apakah Anda sering terganggu dengan kata hati Anda?"                 '79
        QS(80) = "   Apakah Anda terobsesi untuk mengunci semua laci, jendela, tas dan sebagainya?"    '80
        QS(81) = "   Ketika ada sesuatu yang ganjil terjadi pada Anda, apakah Anda biasanya berpikir bahwa tidak ada salahnya mencobanya?"       '81
        QS(82) = "   Apakah Anda sering terlibat masalah karena Anda sering bertindak sebelum berpikir?" '82
        QS(83) = "   Apakah Anda sering lupa hal-hal kecil yang harus Anda lakukan?"          '83
        QS(84) = "   Apakah Anda akan tetap menjalin hubungan dengan seseorang yang tidak Anda sukai, hanya karena Anda pikir bahwa dia akan berguna dikemudian hari?"    '84
        QS(85) = "   Apakah panjat tebing merupakan olah raga yang berbahaya untuk Anda?"         '85
        QS(86) = "   Apakah Anda menikmati olah raga yang penuh kompetisi seperti tinju dan sepak bola?"  '86
        QS(87) = "   Apakah Anda menyukai pekerjaan yang menuntut banyak bergerak daripada yang menuntut untuk berpikir dan belajar?"       '87
        QS(88) = "   Apakah Anda pernah curang dalam permainan?"   '88
        QS(89) = "   Apakah Anda suka melakukan beberapa hal dalam waktu yang sama?"            '89
        QS(90) = "   Apakah Anda suka berbicara di tengah-tengah banyak orang?"      '90
        QS(91) = "   Apakah Anda cenderung untuk menyumpah dengan keras bila Anda jatuh atau jari Anda terpukul palu?"   '91
        QS(92) = "   Apakah terkadang Anda berharap untuk dapat lebih tegas?"     '92
        QS(93) = "   Apakah kesuksesan merupakan nilai utama Anda?"   '93
        QS(94) = "   Apakah Anda mencoba menyamakan pandangan Anda dengan orang lain dalam hal agama, moral dan politik?"   '94
        QS(95) = "   Ketika Anda sangat marah, apakah Anda melakukan gerakan fisik seperti mengebrak meja atau menendang sesuatu?"      '95
        QS(96) = "   Apakah Anda sering mendiamkan orang lain karena Anda pikir mereka tidak menyukai Anda?"      '96
        QS(97) = "   Apakah segala sesuatunya tampak tidak ada harapan untuk Anda?"    '97
        QS(98) = "   Apakah Anda selalu cemas tentang sesuatu atau seseorang?"    '98
        QS(99) = "   Apakah Anda sering merasa hidup ini sulit?"         '99
        ' Health worries fall at 12, 34, 56, 78, 100 and 122, each 22 apart. The step from 100 to
        ' 122 is the last one in that run, because 122 + 22 = 144 lies beyond 132.
        QS(100) = "   Apakah Anda cemas akan kesehatan Anda?"        '100
        QS(101) = "   Apakah Anda sering terganggu dengan perasaan bersalah?"          '101
        QS(102) = "   Apakah Anda mudah terganggu bila ada sesuatu yang tidak pada tempatnya?" '102
        QS(103) = "   Apakah Anda sedikitnya senang berhadapan dengan tantangan?"      '103
        QS(104) = "   Apakah Anda selalu berpikir sebelum bertindak?"      '104
        QS(105) = "   Apakan Anda mempunyai kecenderungan untuk mengabaikan sesuatu?"      '105
        QS(106) = "   Apakah Anda cenderung untuk terlibat dalam dengan orang lain sehingga Anda dapat menerima kesulitan dan memberikan bantuan emosional dengannya?"   '106
        ' The speed here is given in kilometres per hour (250). The Spanish text at the same index
        ' uses 150 miles per hour, which is about 241 km/h (150 × 1.609). The two versions are
        ' close but state different numbers.
        QS(107) = "   Apakah Anda ingi mengendarai mobil balap pada kecepatan 250km perjam?" '107
        QS(108) = "   Apakah Anda suka terlibat dalam aktifitas yang membutuhkan tenaga fisik?" '108
        QS(109) = "   Apakah Anda merasa takjub dan bersemangat ketika mengunjungi tempat bersejarah?" '109
        QS(110) = "   Apakah Anda pernah menyalahkan orang lain untuk sesuatu yang telah Anda perbuat?"   '110
        QS(111) = "   Apakah Anda sering membual dengan penuh semangat?"     '111
        QS(112) = "   Apakah Anda merasa tidak suka bila Anda tidak dapat berhubungan dengan masyarakat?" '112
        QS(113) = "   Apakah Anda dianggap memberikan ancaman meskipun Anda tidak mempunya intensi untuk itu?" '113
        QS(114) = "   Apakah Anda biasanya membuat keputusan untuk kepentingan seluruh kelompok?"         '114
        QS(115) = "   Apakah merupakan hal yang sangat penting untuk Anda mengetahui segala sesuatu yang terjadi di dunia?"   '115
        QS(116) = "   Apakah Anda mempunyai batas yang jelas tentang yang baik dan yang buruk?"      '116
        QS(117) = "   Apakah Anda pernah sangat marah dengan orang lain sehingga Anda berteriak dan menyumpahinya?" '117
        QS(118) = "   Apakah Anda sering berpikir bahwa Anda gagal?"       '118
        QS(119) = "   Apakah Anda sering merasa sangat putus asa?"      '119
        QS(120) = "   Apakah Anda seseorang yang sering cemas?"          '120
        QS(121) = "   Apakah Anda sering merasa tidak ada gunanya berpergian?"  '121
        QS(122) = "   Apakah Anda menganggap diri Anda penyakitan?"       '122
        QS(123) = "   Apakah Anda meluangkan banyak waktu untuk merenungi apa yang terjadi dimasa lalu dan berharap Anda dapat melakukan yang lebih baik?" '123
        QS(124) = "   Apakah Anda merasa sangat terganggu bila kebiasaan Anda diganggu oleh hal-hal lain?" '124
        QS(125) = "   Apakah Anda lebih menyukai pekerjaan yang melibatkan banyak perubahan, migrasi dan hal-hal yang tak terduga meskipun pekerjan tersebut berbahaya dan tidak aman?" '125
        QS(126) = "   Apakah Anda merasa terlalu bersemangat terlibat dalam hal-hal baru dan ide baru sehingga Anda tidak memikirkan rintangan yang mungkin ada?" '126
        QS(127) = "   Apakah Anda selalu dapat di andalkan?" '127
        QS(128) = "   Apakah Anda dengan mudah mengabaikan perasaan orang lain untuk dapat bertransaksi dengan bijaksana?" '128
        QS(129) = "   Jika Anda mendapatkan tawaran untuk melakukan perjalanan luar angkasa ke bulan, apakah akan Anda terima?" '129
        QS(130) = "   Apakah Anda menyukai cerita perang?" '130
        QS(131) = "   Apakah Anda menikmati esai tentang filosofi yang serius?" '131
        ' QS(132) is the highest index this procedure writes. After this line, QS(1) to QS(132)
        ' all hold Indonesian text, and no other slot of QS has been touched.
        QS(132) = "   Apakah Anda pernah menggunakan orang lain untuk mendapatkan apa yang Anda mau?" '132
    End Sub

    '------------------------------------------------------
    'SetquestionnaireSpanish6 set questionnaire (Spanish)
    '------------------------------------------------------
    Sub SetquestionnaireSpanish6()

        ' The Spanish procedure has no access modifier, which in a module means Public, the same
        ' as the Indonesian one. It writes the same 132 indices in the same order. Calling it
        ' after setquestionnaireIndonesian6 therefore replaces every Indonesian entry, and the
        ' reverse is also true.
        QS(1) = "   Tiendes normalmente a hacer las cosas impulsivamente?"                            '1
        ' The Spanish literals use plain ASCII only. They have no opening question mark, and
        ' accented letters and ñ are written unaccented, for example rapidos and mananas. An exact
        ' comparison against properly accented Spanish text will not match these entries.
        QS(2) = "   Te gusta tener muchos compromisos sociales?"                                      '2
        QS(3) = "   Son tus enfados cortos y rapidos?"                                                '3
        QS(4) = "   Prefieres dar ordenes a recibirlas?"                                              '4
        QS(5) = "   Te dedicas a tu trabajo con implacable determinacion?"                            '5
        QS(6) = "   Crees que seria una buena cosa que todo el mundo compartiera las mismas ideas y valores?"            '6
        QS(7) = "   Te consideras una persona equilibrada?"                                           '7
        QS(8) = "   Tienes a menudo dudas sobre tus habilidades?"                                     '8
        QS(9) = "   Te vence a menudo la tristeza?"                                                   '9
        QS(10) = "   Sueles preocuparte sin motivo?"                                                   '10
        QS(11) = "   Sientes a menudo que no tienes el suficiente control sobre la direccion que tu vida esta tomando?"  '11
        QS(12) = "   Te preocupa mucho cojer una enfermedad?"                                          '12
        QS(13) = "   Sientes con frecuencia una fuerte necesidad de confesar algo que hayas hecho?"    '13
        QS(14) = "   Es muy importante para ti que todo este limpio y ordenado?"                       '14
        QS(15) = "   La vida sin riesgo, seria demasiado insipida para ti?"                            '15
        QS(16) = "   Antes de decidirte ,consideras cuidadosamente todas las ventajas e inconvenientes?"        '16
        QS(17) = "   Dejas a menudo las cosas para el ultimo momento?"                                 '17
        ' A space follows the question mark before the closing quote here, as it also does at
        ' indices 60, 106 and 111. These entries are one character longer than their visible text
        ' suggests, which matters when trimming or comparing lengths.
        QS(18) = "   Te ofrecerias ayudar a alguien que estuviese sufriendo un problema emocional? "   '18
        QS(19) = "   Te gustaria aprender a pilotar un avion?"                                         '19
        QS(20) = "   Alguna vez te hundes y lloras?"                                                   '20
        QS(21) = "   Te gusta aprender cosas aunque no tengan relevancia para la vida diaria?"         '21
        QS(22) = "   Has recibido alguna vez alabanzas por algo que sabias que habia hecho otro?"      '22
        QS(23) = "   Te sientes muy feliz cuando te envuelves en  algun proyecto que suponga alguna accion rapida?"                   '23
        QS(24) = "   Eres mas distante y reservado que la mayoria de la gente?"                        '24
        QS(25) = "   Cuando estas enfadado con alguien esperas a calmarte antes de abordar el incidente?" '25
        QS(26) = "   Expresas tus opiniones con convinccion?"                                          '26
        QS(27) = "   Te esfuerzas mucho para superarte?"                                               '27
        QS(28) = "   Crees que las otras culturas tienen mucho que ensenar sobre como vivir?"          '28
        QS(29) = "   Hay veces en las que sientes ganas de empezar una pelea con alguien?"             '29
        QS(30) = "   En general te sientes bastante seguro de ti mismo?"                               '30
        QS(31) = "   Te sientes a menudo deprimido cuando te levantas por las mananas?"                 '31
        QS(32) = "   Es la vida a menudo una carga para ti?"                                          '32
        QS(33) = "   Piensas a  menudo que tienes poca influencia sobre las cosas que te ocurren?"    '33
        QS(34) = "   Te sientes con frecuencia mareado?"                                              '34
        QS(35) = "   Sientes a menudo como si hubieses hecho algo perverso, incluso aunque este sentimiento no este realmente justificado?" '35
        ' This literal and the one at index 68 start with four spaces rather than three. In a
        ' fixed-width display they sit one column further right than the other entries.
        QS(36) = "    Te sientes bien si tu casa esta desordenada?"                                    '36
        QS(37) = "   Sueles tomar riesgos en tu vida?"                                                '37
        QS(38) = "   Sueles hacer y decir cosas sin pararte a pensar?"                                '38
        QS(39) = "   A menudo te lleva mucho tiempo empezar las cosas?"                               '39
        QS(40) = "   Es mas importante para ti el amor que el exito?"                                 '40
        QS(41) = "   Te gustaria saltar en paracaidas?"                                               '41
        QS(42) = "   Sientes curiosidad en saber como funcionan las maquinas y otros  aparatos mecanicos?"           '42
        QS(43) = "   Disfrutarias  trabajando en un proyecto que implicase bastante investigacion bibliografica?" '43
        ' The trailing comment reads ' 44 with a space. It is only a comment and has no effect on
        ' which slot is written.
        QS(44) = "   Hay  ocasiones en la que en vez de ayudar a los demas, te has preocupado mas por ti mismo?"   ' 44
        QS(45) = "   Las otras personas te consideran como una persona animada?"                       '45
        QS(46) = "   Te gusta mezclarte en medio de mucha gente?"                                     '46
        QS(47) = "   Eres propenso a la exageracion y a la lucubracion cuando relatas una historia a tus amigos?" '47
        QS(48) = "   Prefieres estar en la retaguardia antes que en primera linea?"                   '48
        QS(49) = "   Te sientes demasiado orgulloso de tu trabajo?"                                   '49
        QS(50) = "   Crees que solo existe una unica religion?"                                       '50
        QS(51) = "   Te has sentido alguna vez tan enfadado que hubieras deseado matar a alguien?"    '51
        QS(52) = "   Te inclinas a menudo a cuestionar tu valor como persona?"                        '52
        QS(53) = "   En general dirias que estas satisfecho con tu vida?"                             '53
        QS(54) = "   Te preocupas a menudo sobre cosas que no tienen realmente importacia?"           '54
        QS(55) = "   Tienes a veces el sentimiento de que otra gente te utiliza?"                     '55
        QS(56) = "   Padeces mucho de agotamiento nervioso?"                                          '56
        QS(57) = "   Recuerdas a menudo en lo mal que has tratado a la gente en el pasado?"           '57
        QS(58) = "   Compruebas rutinariamente todas las luces, aparatos y grifos antes de irte a la cama?"             '58
        QS(59) = "   Disfrutas conduciendo rapido?"                                                   '59
        QS(60) = "   En general, hablas antes de pensar  las cosas? "                                 '60
        QS(61) = "   Tienes a veces la tendencia a ser inconsciente y poco metodico en tu trabajo?"   '61
        QS(62) = "   Te preocupas de tus propios intereses antes que preocuparte por  los de los demas ?" '62
        QS(63) = "   Haces a veces cosas que implican un poco de riesgo solo por la sensacion que te proporcionan?"    '63
        QS(64) = "   Cuando eras un nino te gustaba jugar con pistolas?"                              '64
        QS(65) = "   Te aburren los museos de arqueologia y de historia clasica?"                     '65
        ' The parentheses are ordinary characters inside the literal, because only double quotes
        ' delimit a VB string. The text needs no escaping, and any double quote added later would
        ' have to be doubled.
        QS(66) = "   Has robado alguna vez algo (como un simple boton o alfiler)   que perteneciese a otro?"             '66
        QS(67) = "   Te encuentra normalmente lleno de energia y vigor?"                                             '67
        QS(68) = "    Sueles echar de menos emociones excitantes?"                                     '68
        QS(69) = "   Dirias que controlas bien tu caracter?"                                          '69
        QS(70) = "   Si trabajases en un comite tenderias aponerte al cargo de las cosas?"      '70
        QS(71) = "   Te describes como una persona ambiciosa?"                               '71
        QS(72) = "   Determinas casi toda tu conducta en relacion a una sola gran causa?"                 '72
        QS(73) = "   Te has sentido alguna vez tan enfadado , que has roto o lanzado al suelo cosas?"    '73
        QS(74) = "   Tienes sentimientos de inferioridad?"                                             '74
        QS(75) = "   Hace mucho tiempo que no te sientes realmente feliz y preparado para hacer cosas?"   '75
        QS(76) = "   Te preocupas innecesariamente sobre las cosas que pudieran pasar?"                    '76
        QS(77) = "   Te sientes a menudo victima de fuerzas externas que no puedes controlar?"        '77
        QS(78) = "   Sueles tener palpitaciones?"                                             '78
        QS(79) = "   Tienes a menudo remordimientos de conciencia?"               '79
        QS(80) = "   Estas obsesionado con cerrar cajones, ventanas, maletas, y otras cosas?"     '80
        QS(81) = "   Cuando las adversarios estan en contra tuya, sigues pensando que merece la pena dar una oportunidad?"   '81
        QS(82) = "   Te ves a menudo en dificultades porque haces las cosas sin pensar?"       '82
        QS(83) = "   Te olvidas  a menudo de pequenas cosas que se supone que has hecho?"       '83
        QS(84) = "   Has favorecido alguna vez a alguien  que no te gustaba solo porque podia ser un contacto util?"           '84
        QS(85) = "   Consideras el alpinismo demasiado peligroso para ti como para considerarlo un deporte para practicar?"  '85
        QS(86) = "   Disfrutas viendo deportes de competicion fisica tales como boxeo y futbol?"  '86
        QS(87) = "   Te gusta el trabajo que implica accion antes que el pensamiento profundo y el estudio?"  '87
        QS(88) = "   Has hecho alguna vez trampas en algun juego?"          '88
        QS(89) = "   Te gusta tener muchas cosas que hacer todo el tiempo?" '89
        QS(90) = "   Te gusta estar en centro de las cosas, socialmente hablando?"      '90
        QS(91) = "   Sueles maldecir si te golpeas el dedo con un martillo o tropiezas con algo?"    '91
        QS(92) = "   Piensas a veces que podrias ser mas asertivo?"      '92
        QS(93) = "   Son los logros unos de tus valores primarios?"                           '93
        QS(94) = "   Tratas de convencer a otros en temas de religion, moralidad y politica?"     '94
        QS(95) = "   Cuando te enfadas mucho haces muchos gestos como dar patadas a las cosas?"  '95
        QS(96) = "   Eres a menudo reticente con otra gente porque piensas que no les gustaras?"  '96
        QS(97) = "   Te  parecen las cosas desesperadas a menudo?"                         '97
        QS(98) = "   Estas ansioso por alguien o por algo la mayor parte del tiempo?"       '98
        QS(99) = "   Te resulta dificil afrontar la vida?"                                   '99
        QS(100) = "   Te preocupas mucho de tu salud?"                                           '100
        QS(101) = "   Te asaltan a menudo sentimientos de culpabilidad?"                         '101
        QS(102) = "   Te irritas facilmente si las cosas estan fuera de su lugar?"               '102
        ' Risk-taking shows the same 22-step spacing in this set, at 15, 37, 59, 103 and 125, with
        ' 63 as a related item. Keeping these texts at their indices preserves that layout.
        QS(103) = "   Disfrutas tomando riesgos?"                                              '103
        QS(104) = "   Sueles pensar cuidadosamente las cosas antes de tomar una decision?"      '104
        QS(105) = "   Tienes alguna vez tendencia a desocuparte de tus cosas?"                   '105
        QS(106) = "   Tiendes a involucrarte con la gente hasta el punto de compartir sus problemas y proporcionarles apoyo emocional? " '106
        ' The Spanish version states 150 miles per hour, about 241 km/h (150 × 1.609), while the
        ' Indonesian text at index 107 states 250 km/h. Switching languages changes the figure the
        ' respondent sees.
        QS(107) = "   Te gustaria conducir un coche de carreras a 150 millas por hora?"           '107
        QS(108) = "   Te gusta tomar parte de actividades fisicas duras?"                        '108
        QS(109) = "   Te embarga un sentimiento de excitacion y admiracion cuando visitas monumentos historicos?"              '109
        QS(110) = "   Has culpado  a alguien alguna vez por hacer algo que tu sabias que era tu culpa?"                    '110
        QS(111) = "   Te sientes a menudo rebosante de energia? "                                   '111
        QS(112) = "   Serias muy infeliz si no se te permitiera mantener numerosas relaciones sociales?"    '112
        QS(113) = "   Eres dado a amenazar incluso aunque no tengas intencion de llevarlo a cabo?"               '113
        QS(114) = "   Sueles tomar tu las decisiones cuando estas con un grupo de gente?"                        '114
        QS(115) = "   Es extremadamente  importante para ti estar en el mundo?"                 '115
        QS(116) = "   Tienes las ideas muy claras en relacion que esta bien y que mal?"         '116
        QS(117) = "   Cuando te enfadas con alguien llegas a gritarle y a insultarle?"          '117
        QS(118) = "   Piensas alguna vez en ti como un fracaso?"                                '118
        QS(119) = "   Te sientes a menudo hundido ?"                                           '119
        QS(120) = "   Eres una persona nerviosa?"                                              '120
        QS(121) = "   Tienes a menudo el sentimiento de que no vale la pena intentar nada en la vida?" '121
        QS(122) = "   Eres considerado como una persona enfermiza?"                             '122
        QS(123) = "   Pasas mucho tiempo recordando cosas que han pasado y deseando haber sido mas responsable?"                          '123
        QS(124) = "   Te  trastornas mucho si tus habitos diarios se perturban por eventos imprevistos?"       '124
        QS(125) = "   Prefiririas un trabajo que suponga cambio, viajar, y variedad, incluso aunque sez ariesgado e inseguro?"          '125
        QS(126) = "   Te involucras tanto en ideas nuevas y emocionantes que nunca piensas en los posibles tropiezos?"                    '126
        QS(127) = "   Te consideras una persona de confianza?"                                                         '127
        QS(128) = "   Puedes despreciar facilmente los sentimientos de otras personas para tratar de ser mas duro con ellos?"    '128
        QS(129) = "   Si te ofrecieran dar una vuelta alredor de la luna en una nave espacial, aceptarias?"               '129
        QS(130) = "   Te gustan las historias de guerra?"                                                                '130
        QS(131) = "   Disfrutas planteandote cuastiones profundas y filosoficas?"                                      '131
        ' This is the last assignment. After it, QS(1) to QS(132) all hold Spanish text, and every
        ' slot outside that range is unchanged.
        QS(132) = "   Te has adelantado alguna vez a alguien?"                                                                '132
    End Sub
End Module
