Imports System.Data.OleDb


Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

#Region "Load YeledPratim"
    ''' <summary>
    ''' Loads the ten children in order, from YeledManId1 to YeledManId10. Each child needs a tblMan
    ''' row and at least one 'Main' row in tblPics. Nothing here catches errors, so the first child
    ''' that fails stops the method there. The later children are then left unfilled and the
    ''' connection is left open for the selection handler to close.
    ''' </summary>
    Private Sub YeledPratimTmunot10()

        'YeledPratimTmunot10
        'מקבלת מידע מהמשתנים הגלובלים
        'ולפי המידע מוצאת את הפרטים והתמונות של 10 הילדים
        'ומטעינה כל פרט ותמונה לתוך המשתנים המתאימים

#Region "Yeled1"
        con.Open()
        ' Clear empties the rows of every table in ds, both YeledDetails and YeledPicture, and
        ' keeps their columns. Without it, Fill would append, and Rows(0) in the picture step
        ' would still point at an earlier child's photo.
        ds.Clear()
        sql = "SELECT * FROM tblMan WHERE ManId = ?"
        'מנוון את כל הפרטים של הילד הראשון לפי 
        'מזהה הילד במשתנה הגלובלי
        da = New OleDbDataAdapter(sql, con)
        ' OleDb binds "?" placeholders by position, not by name, so the order in which parameters
        ' are added is what counts.
        da.SelectCommand.Parameters.AddWithValue("?", YeledManId1)
        da.Fill(ds, "YeledDetails")
        'ממלא את הטבלה בכל הפרטים

        MaxRows = ds.Tables("YeledDetails").Rows.Count
        ' This turns the count into the last row index, for example 1 row gives index 0. If the id
        ' matches no person, the count is 0, MaxRows becomes -1 and the Rows(-1) lookup below
        ' throws.
        MaxRows = MaxRows - 1
        ' Item(1) and Item(2) are positions in SELECT *, so reordering the tblMan columns changes
        ' what is shown here.
        lblYeled1.Text = ds.Tables("YeledDetails").Rows(MaxRows).Item(1) & " " & ds.Tables("YeledDetails").Rows(MaxRows).Item(2)
        ' ** מעביר את שם השפחה והמשפחה של הילד לתוך הכותרת

        lblBdateYeled1.Visible = True
        ' The birth date is put into Text with the default conversion, unlike lblBdate, which uses
        ' dd/MM/yyyy.
        lblBdateYeled1.Text = ds.Tables("YeledDetails").Rows(MaxRows).Item(4)
        ' ** מעביר את תאריך הלידה של הילד לתוך הכותרת
        con.Close()

        '-----------------------------------------------------
        'ימצא את התמונה הראשית של הילד הראשון'


        con.Open()
        ds.Clear()
        ' The query has no ORDER BY. If a child has several 'Main' rows, which one ends up as
        ' Rows(0) is not fixed.
        sql = "SELECT * FROM tblPics WHERE (ManId = ?) AND (PicType = 'Main')"
        'מוצא את כל רשומת התמונות ששייכות לילד הראשון
        da = New OleDbDataAdapter(sql, con)
        da.SelectCommand.Parameters.AddWithValue("?", YeledManId1)
        da.Fill(ds, "YeledPicture")
        'ממלא את הטבלה עם כל שורת התמונות

        MaxRows = ds.Tables("YeledPicture").Rows.Count
        MaxRows = MaxRows - 1

        ' Item(4) is the file name inside the pics folder next to the application. Load reads the
        ' file right away and throws if it is missing. Rows(0) also throws when the child has no
        ' 'Main' row.
        picYeled1.Load(App_Path() & "\pics\" & ds.Tables("YeledPicture").Rows(0).Item(4))
        ' ** מכניס את התמונה המתאימה
        '   לתוך PicBox
        'ds.Tables("YeledPicture").Rows(0).Item(4), מטעין את התמונה על ידי בחירת 
        ' העמודה הרביעית של PicName
        picYeled1.SizeMode = PictureBoxSizeMode.Zoom
        '* מוודא שגודל התמונה יהיה כמו גודל התיבה
        picYeled1.Visible = True
        '* מפעיל את התמונה
        con.Close()

#End Region

#Region "Yeled2"
        ' Same steps as child 1, for YeledManId2, lblYeled2, lblBdateYeled2 and picYeled2.
        con.Open()
        ds.Clear()
        sql = "SELECT * FROM tblMan WHERE ManId = ?"
        'מוציאה את כל פרטי הילד השני לפי  מזהה רשומת הילד השני
        da = New OleDbDataAdapter(sql, con)
        da.SelectCommand.Parameters.AddWithValue("?", YeledManId2)
        da.Fill(ds, "YeledDetails")
        'ממלא את הטבלה בכל שורת המידע של הילד השני

        MaxRows = ds.Tables("YeledDetails").Rows.Count
        MaxRows = MaxRows - 1
        lblYeled2.Text = ds.Tables("YeledDetails").Rows(MaxRows).Item(1) & " " & ds.Tables("YeledDetails").Rows(MaxRows).Item(2)
        '**מעביר את שם השפחה והמשפחה של הילד השני לכותרת
        lblBdateYeled2.Visible = True
        lblBdateYeled2.Text = ds.Tables("YeledDetails").Rows(MaxRows).Item(4)
        '** מעביר את תאריך הלידה של הילד השני לכותרת
        con.Close()
        '------------------------------------------------------
        'ימצא את התמונה הראשית של הילד השני'

        con.Open()
        ds.Clear()
        sql = "SELECT * FROM tblPics WHERE (ManId = ?) AND (PicType = 'Main')"
        'מוצא את כל רשומת התמונות ששייכות לילד השני
        da = New OleDbDataAdapter(sql, con)
        da.SelectCommand.Parameters.AddWithValue("?", YeledManId2)
        da.Fill(ds, "YeledPicture")
        'ממלא את הטבלה עם כל שורת התמונה של הילד השני

        MaxRows = ds.Tables("YeledPicture").Rows.Count
        MaxRows = MaxRows - 1

        picYeled2.Load(App_Path() & "\pics\" & ds.Tables("YeledPicture").Rows(0).Item(4))
        '* מכניס את התמונה וטוען ל picBox
        picYeled2.SizeMode = PictureBoxSizeMode.Zoom
        '* גורם לתמונה להיות בגודל ה- picBox
        picYeled2.Visible = True
        '* מפעיל את התמונה
        con.Close()
#End Region

#Region "Yeled3"
        ' Same steps as child 1, for YeledManId3 and the controls ending in 3.
        con.Open()
        ds.Clear()
        sql = "SELECT * FROM tblMan WHERE ManId = ?"
        'מוציא את כל פרטי הילד השלישי
        da = New OleDbDataAdapter(sql, con)
        da.SelectCommand.Parameters.AddWithValue("?", YeledManId3)
        da.Fill(ds, "YeledDetails")
        'ממלא את הטבלה בכל שורת המידע של הילד השלישי
        MaxRows = ds.Tables("YeledDetails").Rows.Count
        MaxRows = MaxRows - 1
        lblYeled3.Text = ds.Tables("YeledDetails").Rows(MaxRows).Item(1) & " " & ds.Tables("YeledDetails").Rows(MaxRows).Item(2)
        '* מכניס את השם הפרטי של משפחה של הילד השלישי לכותרת
        lblBdateYeled3.Visible = True
        lblBdateYeled3.Text = ds.Tables("YeledDetails").Rows(MaxRows).Item(4)
        '* מכניס את תאריך ולידה של הילד השלישי לכותרת
        con.Close()
        '-------------------------------------------------

        'ימצא את התמונה הראשית של הילד השלישי'

        con.Open()
        ds.Clear()
        sql = "SELECT * FROM tblPics WHERE (ManId = ?) AND (PicType = 'Main')"
        'מוצא את כל רשומת התמונות ששייכות לילד השלישי
        da = New OleDbDataAdapter(sql, con)
        da.SelectCommand.Parameters.AddWithValue("?", YeledManId3)
        da.Fill(ds, "YeledPicture")
        'ממלא את הטבלה עם כל שורת התמונה של הילד השלישי
        MaxRows = ds.Tables("YeledPicture").Rows.Count
        MaxRows = MaxRows - 1
        picYeled3.Load(App_Path() & "\pics\" & ds.Tables("YeledPicture").Rows(0).Item(4))
        '* מטעין את התמונה ל picBox
        picYeled3.SizeMode = PictureBoxSizeMode.Zoom
        '*גורם לתמונה להיות בגודל של תיבת התמונה
        picYeled3.Visible = True
        '* מפעיל את התמונה
        con.Close()
#End Region

#Region "Yeled4"
        ' Same steps as child 1, for YeledManId4 and the controls ending in 4.
        con.Open()
        ds.Clear()
        sql = "SELECT * FROM tblMan WHERE ManId = ?"
        'מוציא את כל פרטי הילד הרביעי
        da = New OleDbDataAdapter(sql, con)
        da.SelectCommand.Parameters.AddWithValue("?", YeledManId4)
        da.Fill(ds, "YeledDetails")
        'ממלא את הטבלה עם כל שורת המידע של הילד הרביעי
        MaxRows = ds.Tables("YeledDetails").Rows.Count
        MaxRows = MaxRows - 1
        lblYeled4.Text = ds.Tables("YeledDetails").Rows(MaxRows).Item(1) & " " & ds.Tables("YeledDetails").Rows(MaxRows).Item(2)
        '* מכניס את השם הפרטי של משפחה של הילד הרביעי לכותרת
        lblBdateYeled4.Visible = True
        lblBdateYeled4.Text = ds.Tables("YeledDetails").Rows(MaxRows).Item(4)
        '* מכניס את תאריך לידה של הילד הרביעי לכותרת
        con.Close()
        '------------------------------------------------------

        'ימצא את התמונה הראשית של הילד הרביעי'

        con.Open()
        ds.Clear()
        sql = "SELECT * FROM tblPics WHERE (ManId = ?) AND (PicType = 'Main')"
        'מוצא את כל רשומת התמונות ששייכות לילד הרביעי
        da = New OleDbDataAdapter(sql, con)
        da.SelectCommand.Parameters.AddWithValue("?", YeledManId4)
        da.Fill(ds, "YeledPicture")
        'ממלא את הטבלה עם כל שורת התמונה של הילד הרביעי
        MaxRows = ds.Tables("YeledPicture").Rows.Count
        MaxRows = MaxRows - 1

        picYeled4.Load(App_Path() & "\pics\" & ds.Tables("YeledPicture").Rows(0).Item(4))
        '* מכניס את התמונה וטוען ל picBox
        picYeled4.SizeMode = PictureBoxSizeMode.Zoom
        '* גורם לתמונה להיות בגודל של picBox
        picYeled4.Visible = True
        '* מפעיל את התמונה
        con.Close()
#End Region

#Region "Yeled5"
        ' Same steps as child 1, for YeledManId5 and the controls ending in 5.
        con.Open()
        ds.Clear()
        sql = "SELECT * FROM tblMan WHERE ManId = ?"
        'מוציא את כל המידע של הילד החמישי
        da = New OleDbDataAdapter(sql, con)
        da.SelectCommand.Parameters.AddWithValue("?", YeledManId5)
        da.Fill(ds, "YeledDetails")
        'ממלא את הטבלה עם כל שורת המידע של הילד החמישי
        MaxRows = ds.Tables("YeledDetails").Rows.Count
        MaxRows = MaxRows - 1
        lblYeled5.Text = ds.Tables("YeledDetails").Rows(MaxRows).Item(1) & " " & ds.Tables("YeledDetails").Rows(MaxRows).Item(2)
        '* מכניס את השם הפרטי של משפחה של הילד החמישי לכותרת
        lblBdateYeled5.Visible = True
        lblBdateYeled5.Text = ds.Tables("YeledDetails").Rows(MaxRows).Item(4)
        '* מכניס את תאריך לידה הילד החמישי לכותרת
        con.Close()
        '-------------------------------------------------------------

        'ימצא את התמונה הראשית של הילד החמישי'

        con.Open()
        ds.Clear()
        sql = "SELECT * FROM tblPics WHERE (ManId = ?) AND (PicType = 'Main')"
        'מוצא את כל רשומת התמונות ששייכות לילד החימשי
        da = New OleDbDataAdapter(sql, con)
        da.SelectCommand.Parameters.AddWithValue("?", YeledManId5)
        da.Fill(ds, "YeledPicture")
        'ממלא את הטבלה עם כל שורת התמונה של הילד החמישי
        MaxRows = ds.Tables("YeledPicture").Rows.Count
        MaxRows = MaxRows - 1

        picYeled5.Load(App_Path() & "\pics\" & ds.Tables("YeledPicture").Rows(0).Item(4))
        '* מכניס את התמונה וטוען ל picBox
        picYeled5.SizeMode = PictureBoxSizeMode.Zoom
        '* גורם לתמונה להיות בגודל של picBox
        picYeled5.Visible = True
        '* מפעיל את התמונה
        con.Close()
#End Region

#Region "Yeled6"
        ' Same steps as child 1, for YeledManId6 and the controls ending in 6.
        con.Open()
        ds.Clear()
        sql = "SELECT * FROM tblMan WHERE ManId = ?"
        'מוציא את כל המידע של הילד השישי
        da = New OleDbDataAdapter(sql, con)
        da.SelectCommand.Parameters.AddWithValue("?", YeledManId6)
        da.Fill(ds, "YeledDetails")
        'ממלא את הטבלה עם כל שורת המידע של הילד השישי
        MaxRows = ds.Tables("YeledDetails").Rows.Count
        MaxRows = MaxRows - 1
        lblYeled6.Text = ds.Tables("YeledDetails").Rows(MaxRows).Item(1) & " " & ds.Tables("YeledDetails").Rows(MaxRows).Item(2)
        '* מכניס את השם הפרטי של משפחה של הילד השישי לכותרת
        lblBdateYeled6.Visible = True
        lblBdateYeled6.Text = ds.Tables("YeledDetails").Rows(MaxRows).Item(4)
        '* מכניס את תאריך לידה של הילד השישי לכותרת.
        con.Close()
        '----------------------------------------------------------------

        'ימצא את התמונה הראשית של הילד השישי'

        con.Open()
        ds.Clear()
        sql = "SELECT * FROM tblPics WHERE (ManId = ?) AND (PicType = 'Main')"
        'מוצא את כל רשומת התמונות ששייכות לילד השישי
        da = New OleDbDataAdapter(sql, con)
        da.SelectCommand.Parameters.AddWithValue("?", YeledManId6)
        da.Fill(ds, "YeledPicture")
        'ממלא את הטבלה עם כל שורת התמונה של הילד השישי
        MaxRows = ds.Tables("YeledPicture").Rows.Count
        MaxRows = MaxRows - 1

        picYeled6.Load(App_Path() & "\pics\" & ds.Tables("YeledPicture").Rows(0).Item(4))

        '* מכניס את התמונה וטוען ל picBox
        picYeled6.SizeMode = PictureBoxSizeMode.Zoom
        '* גורם לתמונה להיות בגודל של picBox
        picYeled6.Visible = True
        '* מפעיל את התמונה
        con.Close()
#End Region

#Region "Yeled7"
        ' Same steps as child 1, for YeledManId7 and the controls ending in 7.
        con.Open()
        ds.Clear()
        sql = "SELECT * FROM tblMan WHERE ManId = ?"
        'מוציא את כל המידע של הילד השביעי
        da = New OleDbDataAdapter(sql, con)
        da.SelectCommand.Parameters.AddWithValue("?", YeledManId7)
        da.Fill(ds, "YeledDetails")
        'ממלא את הטבלה עם כל שורת המידע של הילד השביעי
        MaxRows = ds.Tables("YeledDetails").Rows.Count
        MaxRows = MaxRows - 1
        lblYeled7.Text = ds.Tables("YeledDetails").Rows(MaxRows).Item(1) & " " & ds.Tables("YeledDetails").Rows(MaxRows).Item(2)
        '* מכניס את השם הפרטי של משפחה של הילד השביעי לכותרת
        lblBdateYeled7.Visible = True
        lblBdateYeled7.Text = ds.Tables("YeledDetails").Rows(MaxRows).Item(4)
        '* מכניס את תאריך לידה של הילד השביעי  לכותרת
        con.Close()
        '-------------------------------------------------------------

        'ימצא את התמונה הראשית של הילד השביעי'

        con.Open()
        ds.Clear()
        sql = "SELECT * FROM tblPics WHERE (ManId = ?) AND (PicType = 'Main')"
        'מוצא את כל רשומת התמונות ששייכות לילד השביעי
        da = New OleDbDataAdapter(sql, con)
        da.SelectCommand.Parameters.AddWithValue("?", YeledManId7)
        da.Fill(ds, "YeledPicture")
        'ממלא את הטבלה עם כל שורת התמונה של הילד השביעי
        MaxRows = ds.Tables("YeledPicture").Rows.Count
        MaxRows = MaxRows - 1

        picYeled7.Load(App_Path() & "\pics\" & ds.Tables("YeledPicture").Rows(0).Item(4))
        '* מכניס את התמונה וטוען ל picBox
        picYeled7.SizeMode = PictureBoxSizeMode.Zoom
        '* גורם לתמונה להיות בגודל של picBox
        picYeled7.Visible = True
        '* מפעיל את התמונה
        con.Close()
#End Region

#Region "Yeled8"
        ' Same steps as child 1, for YeledManId8 and the controls ending in 8.
        con.Open()
        ds.Clear()
        sql = "SELECT * FROM tblMan WHERE ManId = ?"
        'מוציא את כל המידע של הילד השמיני
        da = New OleDbDataAdapter(sql, con)
        da.SelectCommand.Parameters.AddWithValue("?", YeledManId8)

        da.Fill(ds, "YeledDetails")
        'ממלא את הטבלה עם כל שורת המידע של הילד השמיני
        MaxRows = ds.Tables("YeledDetails").Rows.Count
        MaxRows = MaxRows - 1
        lblYeled8.Text = ds.Tables("YeledDetails").Rows(MaxRows).Item(1) & " " & ds.Tables("YeledDetails").Rows(MaxRows).Item(2)
        '* מכניס את השם הפרטי של משפחה של הילד השמיני לכותרת
        lblBdateYeled8.Visible = True
        lblBdateYeled8.Text = ds.Tables("YeledDetails").Rows(MaxRows).Item(4)
        '* מכניס את תאריך הלידה של הילד השמיני לכותרת.
        con.Close()
        '----------------------------------------------------------

        'ימצא את התמונה הראשית של הילד השמיני'

        con.Open()
        ds.Clear()
        sql = "SELECT * FROM tblPics WHERE (ManId = ?) AND (PicType = 'Main')"
        'מוצא את כל רשומת התמונות ששייכות לילד השמיני
        da = New OleDbDataAdapter(sql, con)
        da.SelectCommand.Parameters.AddWithValue("?", YeledManId8)
        da.Fill(ds, "YeledPicture")
        'ממלא את הטבלה עם כל שורת התמונה של הילד השמיני
        MaxRows = ds.Tables("YeledPicture").Rows.Count
        MaxRows = MaxRows - 1

        picYeled8.Load(App_Path() & "\pics\" & ds.Tables("YeledPicture").Rows(0).Item(4))
        '* מכניס את התמונה וטוען ל picBox
        picYeled8.SizeMode = PictureBoxSizeMode.Zoom
        '* גורם לתמונה להיות בגודל של picBox
        picYeled8.Visible = True
        '* מפעיל את התמונה
        con.Close()
#End Region

#Region "Yeled9"
        ' Same steps as child 1, for YeledManId9 and the controls ending in 9.
        con.Open()
        ds.Clear()
        sql = "SELECT * FROM tblMan WHERE ManId = ?"
        'מוציא את כל המידע של הילד התשיעי
        da = New OleDbDataAdapter(sql, con)
        da.SelectCommand.Parameters.AddWithValue("?", YeledManId9)

        da.Fill(ds, "YeledDetails")
        'ממלא את הטבלה עם כל שורת המידע של הילד התשיעי
        MaxRows = ds.Tables("YeledDetails").Rows.Count
        MaxRows = MaxRows - 1
        lblYeled9.Text = ds.Tables("YeledDetails").Rows(MaxRows).Item(1) & " " & ds.Tables("YeledDetails").Rows(MaxRows).Item(2)
        '* מכניס את השם הפרטי של משפחה של הילד התשיעי לכותרת
        lblBdateYeled9.Visible = True
        lblBdateYeled9.Text = ds.Tables("YeledDetails").Rows(MaxRows).Item(4)
        '* מכניס את תאריך לידה של הילד התשיעי  לכותרת
        con.Close()

        'ימצא את התמונה הראשית של הילד התשיעי'

        con.Open()
        ds.Clear()
        sql = "SELECT * FROM tblPics WHERE (ManId = ?) AND (PicType = 'Main')"
        'מוצא את כל רשומת התמונות ששייכות לילד התשיעי
        da = New OleDbDataAdapter(sql, con)
        da.SelectCommand.Parameters.AddWithValue("?", YeledManId9)
        da.Fill(ds, "YeledPicture")
        'ממלא את הטבלה עם כל שורת התמונה של הילד התשיעי
        MaxRows = ds.Tables("YeledPicture").Rows.Count
        MaxRows = MaxRows - 1

        picYeled9.Load(App_Path() & "\pics\" & ds.Tables("YeledPicture").Rows(0).Item(4))

        '* מכניס את התמונה וטוען ל picBox
        picYeled9.SizeMode = PictureBoxSizeMode.Zoom
        '* גורם לתמונה להיות בגודל של picBox
        picYeled9.Visible = True
        '* מפעיל את התמונה
        con.Close()
#End Region

#Region "Yeled10"
        ' Same steps as child 1, for YeledManId10 and the controls ending in 10.
        con.Open()
        ds.Clear()
        sql = "SELECT * FROM tblMan WHERE ManId = ?"
        'מוציא את כל המידע של הילד העשירי
        da = New OleDbDataAdapter(sql, con)
        da.SelectCommand.Parameters.AddWithValue("?", YeledManId10)

        da.Fill(ds, "YeledDetails")
        'ממלא את הטבלה עם כל שורת המידע של הילד העשירי
        MaxRows = ds.Tables("YeledDetails").Rows.Count
        MaxRows = MaxRows - 1
        lblYeled10.Text = ds.Tables("YeledDetails").Rows(MaxRows).Item(1) & " " & ds.Tables("YeledDetails").Rows(MaxRows).Item(2)
        '* מכניס את השם הפרטי של משפחה של הילד העשירי לכותרת
        lblBdateYeled10.Visible = True
        lblBdateYeled10.Text = ds.Tables("YeledDetails").Rows(MaxRows).Item(4)
        '* מכניס את תאריך לידה של הילד העשירי לכותרת
        con.Close()
        '------------------------------------------------------

        'ימצא את התמונה הראשית של הילד העשירי'

        con.Open()
        ds.Clear()
        sql = "SELECT * FROM tblPics WHERE (ManId = ?) AND (PicType = 'Main')"
        'מוצא את כל רשומת התמונות ששייכות לילד העשירי
        da = New OleDbDataAdapter(sql, con)
        da.SelectCommand.Parameters.AddWithValue("?", YeledManId10)

        da.Fill(ds, "YeledPicture")
        'ממלא את הטבלה עם כל שורת התמונה של הילד העשירי
        MaxRows = ds.Tables("YeledPicture").Rows.Count
        MaxRows = MaxRows - 1

        picYeled10.Load(App_Path() & "\pics\" & ds.Tables("YeledPicture").Rows(0).Item(4))

        '* מכניס את התמונה וטוען ל picBox
        picYeled10.SizeMode = PictureBoxSizeMode.Zoom
        '* גורם לתמונה להיות בגודל של picBox
        picYeled10.Visible = True
        '* מפעיל את התמונה
        con.Close()
#End Region

    End Sub
#End Region

    ''' <summary>
    ''' Fills the details of the chosen person, ManId. It needs a matching tblMan row, because
    ''' Rows(0) throws on an empty result.
    ''' </summary>
    Private Sub HaalePratim()
        'HaalePratim 
        'קרת אם בוחרים איש

        con.Open()
        ' ds is shared with YeledPratimTmunot10, so this also empties YeledDetails and
        ' YeledPicture. The children's labels and pictures keep what they already show.
        ds.Clear()
        sql = "SELECT * FROM tblMan WHERE ManId = ?"
        da = New OleDbDataAdapter(sql, con)
        da.SelectCommand.Parameters.AddWithValue("?", ManId)
        da.Fill(ds, "Pratim")

        lblMin.Text = ds.Tables("Pratim").Rows(0).Item(3)

        ' Item(4) is the birth date, shown as day/month/year whatever the machine's culture.
        lblBdate.Text = Format(ds.Tables("Pratim").Rows(0).Item(4), "dd/MM/yyyy")
        ' As yyyyMMdd numbers the dates differ by 10000 a year, so a birthday still to come this
        ' year counts one less: born 31/12/2000, on 01/01/2001 it gives 0.
        lblAge.Text = Int((Format(Today.Date, "yyyyMMdd") - Format(ds.Tables("Pratim").Rows(0).Item(4), "yyyyMMdd")) / 10000)

        ' Item(5) fills the life-story box. Columns are taken by position, so they must keep their
        ' order in tblMan.
        txtHistory.Text = ds.Tables("Pratim").Rows(0).Item(5)
        con.Close()

    End Sub

    ''' <summary>
    ''' Reloads the gallery for the current person into dsPic. dsPic is kept apart from ds, so the
    ''' MouseLeave handlers can reload pictures later even after ds is cleared.
    ''' </summary>
    Private Sub HaaleTmunot()
        'HaaleTmunot
        'בעת החלפת שם האיש, תמונות ישנות מתחלפות


        con.Open()
        dsPic.Clear()
        ' ORDER BY PicNum decides which picture goes in which box. Row 0 goes to picMain and row n
        ' to Pic n. All picture types are included, so picMain gets the lowest PicNum, not
        ' necessarily the 'Main' one.
        sqlPic = "SELECT * FROM tblPics WHERE ManId = ? ORDER BY PicNum"
        daPic = New OleDbDataAdapter(sqlPic, con)
        daPic.SelectCommand.Parameters.AddWithValue("?", Variables.ManId)
        daPic.Fill(dsPic, "MainPic")

        ' These read rows 0 to 10, so the person needs at least 11 picture rows. With fewer, the
        ' first missing row throws and the boxes after it keep their old pictures.
        Try
            HatzegMainPic()
            HatzegPic1()
            HatzegPic2()
            HatzegPic3()
            HatzegPic4()
            HatzegPic5()
            HatzegPic6()
            HatzegPic7()
            HatzegPic8()
            HatzegPic9()
            HatzegPic10()
        Finally
            ' By now Fill has finished. The Hatzeg methods read only dsPic and the picture files,
            ' not the connection, which is closed even when a picture fails to load.
            con.Close()
        End Try
    End Sub

#Region "Pratim"

    ''' <summary>
    ''' Also used as the reset on MouseLeave. It hides picShow, restores the size and reads the file
    ''' from disk again on every call.
    ''' </summary>
    Private Sub HatzegMainPic()
        ' מראה את התמונה הראשית בצד ימין למעלה
        picShow.Visible = False
        ' אומר לבקרה שהתמונה תוסתר
        'ועובדת על picMain משנה את הגובה והרוחב של 
        picMain.Height = 106
        ' 106 is the large size of the main box, while the gallery boxes use 50.
        picMain.Width = 106

        ' VB names are not case sensitive, so PicMain and picMain are the same control.
        PicMain.Load(App_Path() & "\pics\" & dsPic.Tables("MainPic").Rows(0).Item(4))
        '* מוודא שגרם התמונה היא כמו PicBox 
        picMain.SizeMode = PictureBoxSizeMode.Zoom

    End Sub

    Private Sub HatzegPic1()
        ' מראה את תמונה 1 בצד ימין למעלה
        'ועובדת כך, ככה גודלה משתנה picMain זה אותו הקוד של
        picShow.Visible = False
        'משנה את הגובה והרוחב של התיבה כך שבכל מקום יראה את כל התמונה
        Pic1.Height = 50
        ' The size is set again on every call, so each leave puts the box back to 50 by 50.
        Pic1.Width = 50

        ' Gallery box n always takes row n of dsPic. Row 0 belongs to picMain.
        Pic1.Load(App_Path() & "\pics\" & dsPic.Tables("MainPic").Rows(1).Item(4))
        '* מוודא שהתמונה נכנסת כאחוז לגודל של התיבה
        Pic1.SizeMode = PictureBoxSizeMode.Zoom
    End Sub
    ' זה אותו הקוד של תמונות 1
    Private Sub HatzegPic2()
        picShow.Visible = False
        Pic2.Height = 50
        Pic2.Width = 50

        Pic2.Load(App_Path() & "\pics\" & dsPic.Tables("MainPic").Rows(2).Item(4))

        Pic2.SizeMode = PictureBoxSizeMode.Zoom
    End Sub
    ' זה אותו הקוד של תמונות 1
    Private Sub HatzegPic3()
        picShow.Visible = False
        Pic3.Height = 50
        Pic3.Width = 50

        Pic3.Load(App_Path() & "\pics\" & dsPic.Tables("MainPic").Rows(3).Item(4))

        Pic3.SizeMode = PictureBoxSizeMode.Zoom
    End Sub
    ' זה אותו הקוד של תמונות 1
    Private Sub HatzegPic4()
        picShow.Visible = False
        Pic4.Height = 50
        Pic4.Width = 50

        Pic4.Load(App_Path() & "\pics\" & dsPic.Tables("MainPic").Rows(4).Item(4))
        Pic4.SizeMode = PictureBoxSizeMode.Zoom
    End Sub
    ' זה אותו הקוד של תמונות 1
    Private Sub HatzegPic5()
        picShow.Visible = False
        Pic5.Height = 50
        Pic5.Width = 50

        Pic5.Load(App_Path() & "\pics\" & dsPic.Tables("MainPic").Rows(5).Item(4))
        Pic5.SizeMode = PictureBoxSizeMode.Zoom
    End Sub
    ' זה אותו הקוד של תמונות 1
    Private Sub HatzegPic6()
        picShow.Visible = False
        Pic6.Height = 50
        Pic6.Width = 50

        Pic6.Load(App_Path() & "\pics\" & dsPic.Tables("MainPic").Rows(6).Item(4))
        Pic6.SizeMode = PictureBoxSizeMode.Zoom
    End Sub
    ' זה אותו הקוד של תמונות 1
    Private Sub HatzegPic7()
        picShow.Visible = False
        Pic7.Height = 50
        Pic7.Width = 50

        Pic7.Load(App_Path() & "\pics\" & dsPic.Tables("MainPic").Rows(7).Item(4))
        Pic7.SizeMode = PictureBoxSizeMode.Zoom
    End Sub
    ' זה אותו הקוד של תמונות 1
    Private Sub HatzegPic8()
        picShow.Visible = False
        Pic8.Height = 50
        Pic8.Width = 50

        Pic8.Load(App_Path() & "\pics\" & dsPic.Tables("MainPic").Rows(8).Item(4))
        Pic8.SizeMode = PictureBoxSizeMode.Zoom
    End Sub
    ' זה אותו הקוד של תמונות 1
    Private Sub HatzegPic9()
        picShow.Visible = False
        Pic9.Height = 50
        Pic9.Width = 50

        Pic9.Load(App_Path() & "\pics\" & dsPic.Tables("MainPic").Rows(9).Item(4))
        Pic9.SizeMode = PictureBoxSizeMode.Zoom
    End Sub
    ' זה אותו הקוד של תמונות 1
    Private Sub HatzegPic10()
        picShow.Visible = False
        Pic10.Height = 50
        Pic10.Width = 50

        ' Row 10 is the eleventh row, the largest index the gallery uses.
        Pic10.Load(App_Path() & "\pics\" & dsPic.Tables("MainPic").Rows(10).Item(4))
        Pic10.SizeMode = PictureBoxSizeMode.Zoom
    End Sub

#End Region

#Region "Picture mouse move"

    ''' <summary>
    ''' Leaving the box reloads its picture and hides the enlarged copy.
    ''' </summary>
    Private Sub picMain_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles picMain.MouseLeave
        'מיקום העכבר מחוץ לתיבת המקום של הישות
        'יחזיר את התמונה הראשונה למקום
        HatzegMainPic()
    End Sub

    ''' <summary>
    ''' MouseMove fires again and again while the pointer moves, and each time it just sets the same
    ''' image again.
    ''' </summary>
    Private Sub picMain_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles picMain.MouseMove
        'מראה את התמונה דרך העכבר
        picShow.Visible = True
        'PicShow מראה את התמונה דרך העכבר במקום אחר בצד 
        picShow.Image = picMain.Image
    End Sub

    ''' <summary>
    ''' pic1 and Pic1 are the same control, and the same holds for the other gallery boxes.
    ''' </summary>
    Private Sub pic1_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles pic1.MouseLeave

        HatzegPic1()

    End Sub
    ''' <summary>
    ''' Same hover behaviour as picMain, for gallery box 1.
    ''' </summary>
    Private Sub pic1_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles pic1.MouseMove

        picShow.Visible = True
        picShow.Image = pic1.Image
    End Sub

    Private Sub pic2_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles pic2.MouseLeave

        HatzegPic2()

    End Sub
    Private Sub pic2_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles pic2.MouseMove

        picShow.Visible = True
        picShow.Image = pic2.Image
    End Sub

    Private Sub pic3_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles pic3.MouseLeave

        HatzegPic3()
    End Sub
    Private Sub pic3_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles pic3.MouseMove

        picShow.Visible = True
        picShow.Image = pic3.Image
    End Sub

    Private Sub pic4_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles pic4.MouseLeave

        HatzegPic4()
    End Sub
    Private Sub pic4_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles pic4.MouseMove

        picShow.Visible = True
        picShow.Image = pic4.Image
    End Sub

    Private Sub pic5_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles pic5.MouseLeave

        HatzegPic5()
    End Sub
    Private Sub pic5_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles pic5.MouseMove

        picShow.Visible = True
        picShow.Image = pic5.Image
    End Sub


    Private Sub pic6_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles pic6.MouseLeave
        HatzegPic6()

    End Sub
    Private Sub pic6_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles pic6.MouseMove

        picShow.Visible = True
        picShow.Image = pic6.Image
    End Sub

    Private Sub pic7_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles pic7.MouseLeave
        HatzegPic7()


    End Sub
    Private Sub pic7_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles pic7.MouseMove

        picShow.Visible = True
        picShow.Image = pic7.Image
    End Sub

    Private Sub pic8_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles pic8.MouseLeave
        HatzegPic8()


    End Sub
    Private Sub pic8_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles pic8.MouseMove

        picShow.Visible = True
        picShow.Image = pic8.Image
    End Sub
    Private Sub pic9_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles pic9.MouseLeave
        HatzegPic9()


    End Sub

    Private Sub pic9_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles pic9.MouseMove

        picShow.Visible = True
        picShow.Image = pic9.Image
    End Sub

#End Region

    Private Sub pic10_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles pic10.MouseLeave
        'מיקום העכבר מחוץ לתיבת המקום של הישות
        'יחזיר את התמונה הראשונה למקום
        HatzegPic10()
    End Sub

    Private Sub pic10_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles pic10.MouseMove
        'מראה את התמונה דרך העכבר
        picShow.Visible = True
        'PicShow מראה את התמונה דרך העכבר במקום אחר בצד 
        picShow.Image = pic10.Image
    End Sub


#Region "tab Managment"
    Private Sub btnManAddNew_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnManAddNew.Click

        ' The mode is set before ShowDialog, so it is in place when the dialog opens.
        AdkenPratim = 0
        '* AdkenPratim=0 להוספת אדם חדש
        frmManNew.ShowDialog()
        ' ShowDialog blocks, so the list is refreshed only after the dialog is closed.
        HaaleShemotLalist()

    End Sub

    Private Sub btnManEdit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnManEdit.Click

        AdkenPratim = 1
        '* AdkenPratim=1 לתוקן אדם קיים
        frmManNew.ShowDialog()
        ' The list is refreshed after the edit dialog closes, so any changed names show up.
        HaaleShemotLalist()

    End Sub

#End Region

End Class
