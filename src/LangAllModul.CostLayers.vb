' Fills module-level Lang_ string fields with interface text for the active language: labels for
' discount and cost calculation, real size, revision, next page, layers, print offset, content,
' template arrays and publishing settings. Each private Sub tests ActivLang against the same
' thirteen language codes in the same order. On the first match it assigns one literal to its own
' field and leaves through Exit Sub. No sub reads another sub's field, so their relative order
' does not matter. Each must run after ActivLang is set, and again whenever it changes, for its
' field to follow the language.
#Region "Imports"

Imports System.Runtime.InteropServices
Imports Microsoft.VisualBasic.Devices
Imports kd = kdmreverscadx64.AllDeclarations
Imports Microsoft.Win32
Imports System.Data.Common
Imports System.Reflection
Imports DocumentFormat.OpenXml.Office.CustomUI

#End Region

Partial Public Module LangAllModul

#Region "Messages"

    ''' <summary>
    ''' Every branch ends in Exit Sub, so at most one assignment runs. For ActivLang = "de", the
    ''' tests for ru, en, zh-TW and cs fail, the fifth test sets the discount-calculation label, and
    ''' the remaining eight tests are skipped. A code outside the thirteen, including an empty
    ''' string, matches no branch and leaves Lang_ProcessSkidka with whatever value it held before
    ''' the call.
    ''' </summary>
    Private Sub GetProcessSkidka()
        If ActivLang = "ru" Then Lang_ProcessSkidka = "Расчет скидки" : Exit Sub
        If ActivLang = "en" Then Lang_ProcessSkidka = "Discount calculation" : Exit Sub
        ' The Traditional Chinese text is chosen only for the whole code "zh-TW"; a bare "zh" or a
        ' different region suffix matches none of the tests and leaves the field unchanged.
        If ActivLang = "zh-TW" Then Lang_ProcessSkidka = "折扣計算" : Exit Sub
        If ActivLang = "cs" Then Lang_ProcessSkidka = "Výpočet slevy" : Exit Sub
        If ActivLang = "de" Then Lang_ProcessSkidka = "Rabattberechnung" : Exit Sub
        If ActivLang = "fr" Then Lang_ProcessSkidka = "Calcul de la remise" : Exit Sub
        If ActivLang = "it" Then Lang_ProcessSkidka = "Calcolo sconto" : Exit Sub
        If ActivLang = "hi" Then Lang_ProcessSkidka = "छूट गणना" : Exit Sub
        If ActivLang = "pl" Then Lang_ProcessSkidka = "Obliczanie rabatu" : Exit Sub
        If ActivLang = "sr" Then Lang_ProcessSkidka = "Израчунавање попуста" : Exit Sub
        If ActivLang = "es" Then Lang_ProcessSkidka = "Cálculo de descuento" : Exit Sub
        If ActivLang = "tr" Then Lang_ProcessSkidka = "İndirim hesaplama" : Exit Sub
        If ActivLang = "vi" Then Lang_ProcessSkidka = "Tính giảm giá" : Exit Sub
    End Sub

    ''' <summary>
    ''' Sets the cost-calculation label and mirrors the discount sub's code list and order.
    ''' Supporting another language therefore means adding one matching line here and one in each
    ''' other sub of this file. Otherwise that field keeps its earlier text while the others switch.
    ''' </summary>
    Private Sub GetProcessStoimost()
        If ActivLang = "ru" Then Lang_ProcessStoimost = "Расчет стоимости" : Exit Sub
        If ActivLang = "en" Then Lang_ProcessStoimost = "Cost calculation" : Exit Sub
        If ActivLang = "zh-TW" Then Lang_ProcessStoimost = "成本計算" : Exit Sub
        If ActivLang = "cs" Then Lang_ProcessStoimost = "Výpočet nákladů" : Exit Sub
        If ActivLang = "de" Then Lang_ProcessStoimost = "Kostenberechnung" : Exit Sub
        If ActivLang = "fr" Then Lang_ProcessStoimost = "Calcul des coûts" : Exit Sub
        If ActivLang = "it" Then Lang_ProcessStoimost = "Calcolo costi" : Exit Sub
        If ActivLang = "hi" Then Lang_ProcessStoimost = "लागत गणना" : Exit Sub
        If ActivLang = "pl" Then Lang_ProcessStoimost = "Obliczanie kosztów" : Exit Sub
        If ActivLang = "sr" Then Lang_ProcessStoimost = "Израчунавање трошкова" : Exit Sub
        If ActivLang = "es" Then Lang_ProcessStoimost = "Cálculo de costos" : Exit Sub
        If ActivLang = "tr" Then Lang_ProcessStoimost = "Maliyet hesaplama" : Exit Sub
        If ActivLang = "vi" Then Lang_ProcessStoimost = "Tính chi phí" : Exit Sub
    End Sub

    ''' <summary>
    ''' Sets the real-size label. Like its neighbours, it has no default branch, so the field's
    ''' value for an unlisted language depends on whatever ran before it.
    ''' </summary>
    Private Sub GetRealSize()
        If ActivLang = "ru" Then Lang_RealSize = "Реальный размер" : Exit Sub
        If ActivLang = "en" Then Lang_RealSize = "Real Size" : Exit Sub
        If ActivLang = "zh-TW" Then Lang_RealSize = "實際尺寸" : Exit Sub
        If ActivLang = "cs" Then Lang_RealSize = "Skutečná velikost" : Exit Sub
        If ActivLang = "de" Then Lang_RealSize = "Tatsächliche Größe" : Exit Sub
        If ActivLang = "fr" Then Lang_RealSize = "Taille réelle" : Exit Sub
        If ActivLang = "it" Then Lang_RealSize = "Dimensione reale" : Exit Sub
        If ActivLang = "hi" Then Lang_RealSize = "वास्तविक आकार" : Exit Sub
        If ActivLang = "pl" Then Lang_RealSize = "Rzeczywisty rozmiar" : Exit Sub
        If ActivLang = "sr" Then Lang_RealSize = "Стварна величина" : Exit Sub
        If ActivLang = "es" Then Lang_RealSize = "Tamaño real" : Exit Sub
        If ActivLang = "tr" Then Lang_RealSize = "Gerçek boyut" : Exit Sub
        If ActivLang = "vi" Then Lang_RealSize = "Kích thước thực tế" : Exit Sub
    End Sub

    ''' <summary>
    ''' Sets the revision label. The English and German branches assign the identical literal
    ''' "Revision", but each still needs its own test because a branch matches only one code.
    ''' </summary>
    Private Sub GetRevizia()
        If ActivLang = "ru" Then Lang_Revizia = "Ревизия" : Exit Sub
        If ActivLang = "en" Then Lang_Revizia = "Revision" : Exit Sub
        If ActivLang = "zh-TW" Then Lang_Revizia = "修訂版" : Exit Sub
        If ActivLang = "cs" Then Lang_Revizia = "Revize" : Exit Sub
        If ActivLang = "de" Then Lang_Revizia = "Revision" : Exit Sub
        If ActivLang = "fr" Then Lang_Revizia = "Révision" : Exit Sub
        If ActivLang = "it" Then Lang_Revizia = "Revisione" : Exit Sub
        If ActivLang = "hi" Then Lang_Revizia = "संशोधन" : Exit Sub
        If ActivLang = "pl" Then Lang_Revizia = "Rewizja" : Exit Sub
        If ActivLang = "sr" Then Lang_Revizia = "Ревизија" : Exit Sub
        If ActivLang = "es" Then Lang_Revizia = "Revisión" : Exit Sub
        If ActivLang = "tr" Then Lang_Revizia = "Revizyon" : Exit Sub
        If ActivLang = "vi" Then Lang_Revizia = "Sửa đổi" : Exit Sub
    End Sub

    ''' <summary>
    ''' Sets the next-page label with the same first-match-then-exit pattern. For ActivLang = "vi",
    ''' all twelve earlier tests fail before the last line assigns the Vietnamese text.
    ''' </summary>
    Private Sub GetNextPage()
        If ActivLang = "ru" Then Lang_NextPage = "Следующая страница" : Exit Sub
        If ActivLang = "en" Then Lang_NextPage = "Next page" : Exit Sub
        If ActivLang = "zh-TW" Then Lang_NextPage = "下一頁" : Exit Sub
        If ActivLang = "cs" Then Lang_NextPage = "Další stránka" : Exit Sub
        If ActivLang = "de" Then Lang_NextPage = "Nächste Seite" : Exit Sub
        If ActivLang = "fr" Then Lang_NextPage = "Page suivante" : Exit Sub
        If ActivLang = "it" Then Lang_NextPage = "Pagina successiva" : Exit Sub
        If ActivLang = "hi" Then Lang_NextPage = "अगला पृष्ठ" : Exit Sub
        If ActivLang = "pl" Then Lang_NextPage = "Następna strona" : Exit Sub
        If ActivLang = "sr" Then Lang_NextPage = "Следећа страница" : Exit Sub
        If ActivLang = "es" Then Lang_NextPage = "Página siguiente" : Exit Sub
        If ActivLang = "tr" Then Lang_NextPage = "Sonraki sayfa" : Exit Sub
        If ActivLang = "vi" Then Lang_NextPage = "Trang tiếp theo" : Exit Sub
    End Sub

    ''' <summary>
    ''' Sets the plain layer label. The en, de and it branches share the text "Layer", and ru and sr
    ''' share the same Cyrillic word, so changing one of those literals affects only that one
    ''' language.
    ''' </summary>
    Private Sub GetLayer()
        If ActivLang = "ru" Then Lang_Layer = "Слой" : Exit Sub
        If ActivLang = "en" Then Lang_Layer = "Layer" : Exit Sub
        If ActivLang = "zh-TW" Then Lang_Layer = "圖層" : Exit Sub
        If ActivLang = "cs" Then Lang_Layer = "Vrstva" : Exit Sub
        If ActivLang = "de" Then Lang_Layer = "Layer" : Exit Sub
        If ActivLang = "fr" Then Lang_Layer = "Calque" : Exit Sub
        If ActivLang = "it" Then Lang_Layer = "Layer" : Exit Sub
        If ActivLang = "hi" Then Lang_Layer = "लेयर" : Exit Sub
        If ActivLang = "pl" Then Lang_Layer = "Warstwa" : Exit Sub
        If ActivLang = "sr" Then Lang_Layer = "Слој" : Exit Sub
        If ActivLang = "es" Then Lang_Layer = "Capa" : Exit Sub
        If ActivLang = "tr" Then Lang_Layer = "Katman" : Exit Sub
        If ActivLang = "vi" Then Lang_Layer = "Lớp" : Exit Sub
    End Sub
    ''' <summary>
    ''' Sets the format-layer label in its own field, independent of Lang_Layer. Editing a
    ''' translation in GetLayer does not carry over here, and German and Italian use different
    ''' wording here than in the plain layer label.
    ''' </summary>
    Private Sub GetLayerFormat()
        If ActivLang = "ru" Then Lang_LayerFormat = "Слой формата" : Exit Sub
        If ActivLang = "en" Then Lang_LayerFormat = "Format layer" : Exit Sub
        If ActivLang = "zh-TW" Then Lang_LayerFormat = "格式圖層" : Exit Sub
        If ActivLang = "cs" Then Lang_LayerFormat = "Vrstva formátu" : Exit Sub
        If ActivLang = "de" Then Lang_LayerFormat = "Formatebene" : Exit Sub
        If ActivLang = "fr" Then Lang_LayerFormat = "Calque du format" : Exit Sub
        If ActivLang = "it" Then Lang_LayerFormat = "Layer del formato" : Exit Sub
        If ActivLang = "hi" Then Lang_LayerFormat = "प्रारूप लेयर" : Exit Sub
        If ActivLang = "pl" Then Lang_LayerFormat = "Warstwa formatu" : Exit Sub
        If ActivLang = "sr" Then Lang_LayerFormat = "Слој формата" : Exit Sub
        If ActivLang = "es" Then Lang_LayerFormat = "Capa del formato" : Exit Sub
        If ActivLang = "tr" Then Lang_LayerFormat = "Format katmanı" : Exit Sub
        If ActivLang = "vi" Then Lang_LayerFormat = "Lớp định dạng" : Exit Sub
    End Sub
    ''' <summary>
    ''' Sets the print-offset label through the same thirteen tests.
    ''' </summary>
    Private Sub GetSmecheniePrint()
        If ActivLang = "ru" Then Lang_SmecheniePrint = "Смещение печати" : Exit Sub
        If ActivLang = "en" Then Lang_SmecheniePrint = "Print offset" : Exit Sub
        If ActivLang = "zh-TW" Then Lang_SmecheniePrint = "列印偏移" : Exit Sub
        If ActivLang = "cs" Then Lang_SmecheniePrint = "Posun tisku" : Exit Sub
        If ActivLang = "de" Then Lang_SmecheniePrint = "Druckversatz" : Exit Sub
        ' The apostrophe sits inside a double-quoted literal, so Visual Basic treats it as text
        ' rather than the start of a comment, and the whole French phrase is assigned.
        If ActivLang = "fr" Then Lang_SmecheniePrint = "Décalage d'impression" : Exit Sub
        If ActivLang = "it" Then Lang_SmecheniePrint = "Offset di stampa" : Exit Sub
        If ActivLang = "hi" Then Lang_SmecheniePrint = "मुद्रण ऑफसेट" : Exit Sub
        If ActivLang = "pl" Then Lang_SmecheniePrint = "Przesunięcie druku" : Exit Sub
        If ActivLang = "sr" Then Lang_SmecheniePrint = "Померај штампе" : Exit Sub
        If ActivLang = "es" Then Lang_SmecheniePrint = "Desplazamiento de impresión" : Exit Sub
        If ActivLang = "tr" Then Lang_SmecheniePrint = "Yazdırma ofseti" : Exit Sub
        If ActivLang = "vi" Then Lang_SmecheniePrint = "Độ lệch in" : Exit Sub
    End Sub

    ''' <summary>
    ''' Sets the content label. As in every sub here, the literal is a fixed string with no
    ''' formatting placeholders, so callers use Lang_Soderjimoe as-is.
    ''' </summary>
    Private Sub GetSoderjimoe()
        If ActivLang = "ru" Then Lang_Soderjimoe = "Содержимое" : Exit Sub
        If ActivLang = "en" Then Lang_Soderjimoe = "Content" : Exit Sub
        If ActivLang = "zh-TW" Then Lang_Soderjimoe = "內容" : Exit Sub
        If ActivLang = "cs" Then Lang_Soderjimoe = "Obsah" : Exit Sub
        If ActivLang = "de" Then Lang_Soderjimoe = "Inhalt" : Exit Sub
        If ActivLang = "fr" Then Lang_Soderjimoe = "Contenu" : Exit Sub
        If ActivLang = "it" Then Lang_Soderjimoe = "Contenuto" : Exit Sub
        If ActivLang = "hi" Then Lang_Soderjimoe = "सामग्री" : Exit Sub
        If ActivLang = "pl" Then Lang_Soderjimoe = "Zawartość" : Exit Sub
        If ActivLang = "sr" Then Lang_Soderjimoe = "Садржај" : Exit Sub
        If ActivLang = "es" Then Lang_Soderjimoe = "Contenido" : Exit Sub
        If ActivLang = "tr" Then Lang_Soderjimoe = "İçerik" : Exit Sub
        If ActivLang = "vi" Then Lang_Soderjimoe = "Nội dung" : Exit Sub
    End Sub
    ''' <summary>
    ''' Sets the label for creating an array from all templates. These are the longest literals in
    ''' the file, so any control that displays them must fit the widest translation, not just the
    ''' Russian or English one.
    ''' </summary>
    Private Sub GetCreateMassiv()
        If ActivLang = "ru" Then Lang_CreateMassiv = "Создать массив по всем шаблонам" : Exit Sub
        If ActivLang = "en" Then Lang_CreateMassiv = "Create an array of all templates" : Exit Sub
        If ActivLang = "zh-TW" Then Lang_CreateMassiv = "建立所有範本的陣列" : Exit Sub
        If ActivLang = "cs" Then Lang_CreateMassiv = "Vytvořit pole všech šablon" : Exit Sub
        If ActivLang = "de" Then Lang_CreateMassiv = "Array aller Vorlagen erstellen" : Exit Sub
        If ActivLang = "fr" Then Lang_CreateMassiv = "Créer un tableau de tous les modèles" : Exit Sub
        If ActivLang = "it" Then Lang_CreateMassiv = "Crea un array di tutti i modelli" : Exit Sub
        If ActivLang = "hi" Then Lang_CreateMassiv = "सभी टेम्पलेट्स की ऐरे बनाएं" : Exit Sub
        If ActivLang = "pl" Then Lang_CreateMassiv = "Utwórz tablicę wszystkich szablonów" : Exit Sub
        If ActivLang = "sr" Then Lang_CreateMassiv = "Креирај низ свих шаблона" : Exit Sub
        If ActivLang = "es" Then Lang_CreateMassiv = "Crear una matriz de todas las plantillas" : Exit Sub
        If ActivLang = "tr" Then Lang_CreateMassiv = "Tüm şablonların dizisini oluştur" : Exit Sub
        If ActivLang = "vi" Then Lang_CreateMassiv = "Tạo mảng tất cả các mẫu" : Exit Sub
    End Sub
    ''' <summary>
    ''' Sets the publishing-settings label. Its wording differs by language in grammatical form:
    ''' some languages use a noun phrase and others a progressive verb ("Creando", "oluşturuluyor").
    ''' The text is assigned exactly as written, without adapting it to context.
    ''' </summary>
    Private Sub GetCreateParamPublish()
        If ActivLang = "ru" Then Lang_CreateParamPublish = "Создание параметров публикации" : Exit Sub
        If ActivLang = "en" Then Lang_CreateParamPublish = "Creating Publishing Settings" : Exit Sub
        If ActivLang = "zh-TW" Then Lang_CreateParamPublish = "建立發佈設定" : Exit Sub
        If ActivLang = "cs" Then Lang_CreateParamPublish = "Vytváření nastavení publikování" : Exit Sub
        If ActivLang = "de" Then Lang_CreateParamPublish = "Erstellen von Veröffentlichungseinstellungen" : Exit Sub
        If ActivLang = "fr" Then Lang_CreateParamPublish = "Création des paramètres de publication" : Exit Sub
        If ActivLang = "it" Then Lang_CreateParamPublish = "Creazione impostazioni pubblicazione" : Exit Sub
        If ActivLang = "hi" Then Lang_CreateParamPublish = "प्रकाशन सेटिंग बनाना" : Exit Sub
        If ActivLang = "pl" Then Lang_CreateParamPublish = "Tworzenie ustawień publikowania" : Exit Sub
        If ActivLang = "sr" Then Lang_CreateParamPublish = "Креирање подешавања објављивања" : Exit Sub
        If ActivLang = "es" Then Lang_CreateParamPublish = "Creando configuración de publicación" : Exit Sub
        If ActivLang = "tr" Then Lang_CreateParamPublish = "Yayınlama ayarları oluşturuluyor" : Exit Sub
        If ActivLang = "vi" Then Lang_CreateParamPublish = "Tạo cài đặt xuất bản" : Exit Sub
    End Sub

#End Region

End Module
