using Microsoft.VisualBasic;
using Microsoft.VisualBasic.CompilerServices;
using System;
using System.ComponentModel;
using System.Windows.Forms;

static partial class CodeAlg
{

	//Форма: Window1 - Событие: DisposedEnd
	public static void Window10Window10_DisposedEnd(object sender, System.EventArgs e)
	{

		//Форма: Window1
		if (peremens.DaOrNet(Window10Window10.Props.MainForm))
		{

			//Пакет
			((dynamic)peremens2.proj).isCLOSING = true;

			//Приложение Завершить
			Application.Exit();

		}

	}


	public static void Window10Window10_FormClosingNado(object sender, System.Windows.Forms.FormClosingEventArgs e)
	{

		//Форма: Window1
		if (peremens.DaOrNet(Window10Window10.Props.ForbidClose))
		{

			e.Cancel = true;

			//Форма: Window1
		}
		else if ((string.CompareOrdinal(Strings.UCase(Window10Window10.Props.MainForm), Strings.UCase(peremens.trans("Да", false, false, false, false))) == 0) | Conversions.ToBoolean((object)((dynamic)peremens2.proj).isCLOSING))
		{

			//Форма Скрыть
			Window10Window10.Hide();

			//Приложение Завершить
			Application.Exit();
		}
		else
		{

			e.Cancel = true;

			//Форма: Window1 - Скрыть
			Window10Window10.Hide();

		}

	}



	public static void Window10Web_browser10_StatusTextChangedNado(object sender, System.EventArgs e)
	{

		//Объект: Web_browser1
		if (Operators.ConditionalCompareObjectNotEqual((object)((dynamic)sender).StatusText, "", false) && Uri.IsWellFormedUriString(Conversions.ToString((object)((dynamic)sender).StatusText), UriKind.RelativeOrAbsolute))
		{

			//Объект: Web_browser1 -  АдресКомы = ТекстСтраницы
			((dynamic)sender).lastLink = ((dynamic)sender).StatusText;

		}

	}


	public static void Window10Web_browser10_NewWindowNado(object sender, System.ComponentModel.CancelEventArgs e)
	{

		//Пакет - ОткрытьОкноWeb_browser
		peremens2.WebBrowser_NewWindowNado(sender, e);

	}


	//Форма: Window1 - Объект: TextLogin - Событие: KeyPressNado
	public static void Window10TextLogin0_KeyPressNado(object sender, System.Windows.Forms.KeyPressEventArgs e)
	{

		//Клавиша
		e.Handled = peremens.TextBoxAllow(sender, e);

	}


	//Форма: Window1 - Объект: TextPassword - Событие: KeyPressNado
	public static void Window10TextPassword0_KeyPressNado(object sender, System.Windows.Forms.KeyPressEventArgs e)
	{

		//Клавиша
		e.Handled = peremens.TextBoxAllow(sender, e);

	}


	//Форма: Useful_objects - Событие: DisposedEnd
	public static void _Useful_objects0_Useful_objects0_DisposedEnd(object sender, System.EventArgs e)
	{

		//Форма: Useful_objects
		if (peremens.DaOrNet(_Useful_objects0_Useful_objects0.Props.MainForm))
		{

			//Пакет
			((dynamic)peremens2.proj).isCLOSING = true;

			//Приложение Завершить
			Application.Exit();

		}

	}


	public static void _Useful_objects0_Useful_objects0_FormClosingNado(object sender, System.Windows.Forms.FormClosingEventArgs e)
	{

		//Форма: Useful_objects
		if (peremens.DaOrNet(_Useful_objects0_Useful_objects0.Props.ForbidClose))
		{

			e.Cancel = true;

			//Форма: Useful_objects
		}
		else if ((string.CompareOrdinal(Strings.UCase(_Useful_objects0_Useful_objects0.Props.MainForm), Strings.UCase(peremens.trans("Да", false, false, false, false))) == 0) | Conversions.ToBoolean((object)((dynamic)peremens2.proj).isCLOSING))
		{

			//Форма Скрыть
			_Useful_objects0_Useful_objects0.Hide();

			//Приложение Завершить
			Application.Exit();
		}
		else
		{

			e.Cancel = true;

			//Форма: Useful_objects - Скрыть
			_Useful_objects0_Useful_objects0.Hide();

		}

	}



	//Форма: Model1 - Объект: Internet1 - Событие: Receivedresponse
	public static void Window10Internet10_Receivedresponse(object sender, System.EventArgs e)
	{

		//Обработчик Инициализации
		if (peremens.RunProj.isINITIALIZATED)
		{
			return;

		}

		PropertysSobyt Sobyt = new PropertysSobyt(Window10Internet10.MyObj, e, null, "Received response");


		//Свойство: Documenttext
		((dynamic)peremens.RunProj.GetObjFromUniqName("Window1.Web browser1")).Props.Documenttext = ((dynamic)peremens.RunProj.GetObjFromUniqName("Window1.Internet1")).Props.Resultquery;

		Sobyt.Zavershit();

	}


	//Форма: Model1 - Объект: Button1 - Событие: Submit - Click
	public static void Window10Button1Submit0_Click(object sender, System.EventArgs e)
	{

		//Обработчик Инициализации
		if (peremens.RunProj.isINITIALIZATED)
		{
			return;

		}

		PropertysSobyt Sobyt = new PropertysSobyt(Window10Button1Submit0.MyObj, e, null, "Click");


		//Свойство: Urltogo
		((dynamic)peremens.RunProj.GetObjFromUniqName("Window1.Internet1")).Props.Urltogo = "https://win.mail.ru/cgi-bin/auth";

		//Свойство: Httpmethod
		((dynamic)peremens.RunProj.GetObjFromUniqName("Window1.Internet1")).Props.Httpmethod = "POST";

		//Свойство: Contentquery
		// Each field is URL-encoded in the page's encoding, so that a "&", "=", "+" or "%" in it comes as typed.
		System.Text.Encoding page = System.Text.Encoding.GetEncoding(((dynamic)peremens.RunProj.GetObjFromUniqName("Window1.Internet1")).Props.EncodingPage);
		((dynamic)peremens.RunProj.GetObjFromUniqName("Window1.Internet1")).Props.Contentquery = "Login=" + System.Web.HttpUtility.UrlEncode(((dynamic)peremens.RunProj.GetObjFromUniqName("Window1.TextLogin")).Props.Text, page) + "&Password=" + System.Web.HttpUtility.UrlEncode(((dynamic)peremens.RunProj.GetObjFromUniqName("Window1.TextPassword")).Props.Text, page) + "&Domain=" + System.Web.HttpUtility.UrlEncode(((dynamic)peremens.RunProj.GetObjFromUniqName("Window1.ComboDomain")).Props.Text, page);


		//Безусловный переход
		((dynamic)peremens.RunProj.GetObjFromUniqName("Window1.Internet1")).Props.Executequery();

		Sobyt.Zavershit();
	}


	//Форма: Model1 - Объект: Button2 - Событие: Cookies - Click
	public static void Window10Button2Cookies0_Click(object sender, System.EventArgs e)
	{

		//Обработчик Инициализации
		if (peremens.RunProj.isINITIALIZATED)
		{
			return;

		}

		PropertysSobyt Sobyt = new PropertysSobyt(Window10Button2Cookies0.MyObj, e, null, "Click");


		//Свойство: Urltogo
		((dynamic)peremens.RunProj.GetObjFromUniqName("Window1.Internet1")).Props.Urltogo = ((dynamic)peremens.RunProj.GetObjFromUniqName("Window1.Internet1")).Props.Urlredirect;


		//Безусловный переход
		((dynamic)peremens.RunProj.GetObjFromUniqName("Window1.Internet1")).Props.Executequery();

		Sobyt.Zavershit();
	}


	//Форма: Model1 - Объект: Button3 - Событие: Redirect - Click
	public static void Window10Button3Redirect0_Click(object sender, System.EventArgs e)
	{

		//Обработчик Инициализации
		if (peremens.RunProj.isINITIALIZATED)
		{
			return;

		}

		PropertysSobyt Sobyt = new PropertysSobyt(Window10Button3Redirect0.MyObj, e, null, "Click");


		//Свойство: Urltogo
		((dynamic)peremens.RunProj.GetObjFromUniqName("Window1.Internet1")).Props.Urltogo = ((dynamic)peremens.RunProj.GetObjFromUniqName("Window1.Internet1")).Props.Urlredirect;


		//Безусловный переход
		((dynamic)peremens.RunProj.GetObjFromUniqName("Window1.Internet1")).Props.Executequery();

		Sobyt.Zavershit();
	}


	//Форма: Model1 - Объект: Button4 - Событие: Inbox - Click
	public static void Window10Button4Inbox0_Click(object sender, System.EventArgs e)
	{

		//Обработчик Инициализации
		if (peremens.RunProj.isINITIALIZATED)
		{
			return;

		}

		PropertysSobyt Sobyt = new PropertysSobyt(Window10Button4Inbox0.MyObj, e, null, "Click");


		//Свойство: Urltogo
		((dynamic)peremens.RunProj.GetObjFromUniqName("Window1.Internet1")).Props.Urltogo = "https://win.mail.ru/cgi-bin/msglist?folder=0";


		//Безусловный переход
		((dynamic)peremens.RunProj.GetObjFromUniqName("Window1.Internet1")).Props.Executequery();

		Sobyt.Zavershit();
	}


	//Форма: Model1 - Объект: Button5 - Событие: Letter - Click
	public static void Window10Button5Letter0_Click(object sender, System.EventArgs e)
	{

		//Обработчик Инициализации
		if (peremens.RunProj.isINITIALIZATED)
		{
			return;

		}

		PropertysSobyt Sobyt = new PropertysSobyt(Window10Button5Letter0.MyObj, e, null, "Click");


		//Свойство: Urltogo
		((dynamic)peremens.RunProj.GetObjFromUniqName("Window1.Internet1")).Props.Urltogo = "https://win.mail.ru/cgi-bin/readmsg?id=12630249250000000963";


		//Безусловный переход
		((dynamic)peremens.RunProj.GetObjFromUniqName("Window1.Internet1")).Props.Executequery();

		Sobyt.Zavershit();
	}


	//Форма: Model1 - Объект: Button6 - Событие: Loguot - Click
	public static void Window10Button6Loguot0_Click(object sender, System.EventArgs e)
	{

		//Обработчик Инициализации
		if (peremens.RunProj.isINITIALIZATED)
		{
			return;

		}

		PropertysSobyt Sobyt = new PropertysSobyt(Window10Button6Loguot0.MyObj, e, null, "Click");


		//Запрос
		((dynamic)peremens.RunProj.GetObjFromUniqName("Window1.Internet1")).Props.Clearcookie();

		//Свойство: Urltogo
		((dynamic)peremens.RunProj.GetObjFromUniqName("Window1.Internet1")).Props.Urltogo = "https://mail.ru/";


		//Безусловный переход
		((dynamic)peremens.RunProj.GetObjFromUniqName("Window1.Internet1")).Props.Executequery();

		Sobyt.Zavershit();
	}

}
