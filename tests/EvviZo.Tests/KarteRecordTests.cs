using System;
using System.Collections.Generic;
using System.Data;
using System.Linq;
using System.Runtime.Remoting.Messaging;
using System.Runtime.Remoting.Proxies;
using System.Windows.Forms;
using C1.Win.C1FlexGrid;
using EvviZo;
using Xunit;

namespace EvviZo.Tests.Jobs
{
	// The e-karte's records as its page and lists reach them: a link of a record's heading goes to the
	// record kind's dispatcher, whose jobs ask for the licence first; the image kinds read the image
	// list up to w.ac; a click on the ward list takes its row.
	public class KarteRecordTests
	{
		// Stands in for the page's element under Mono, which has no browser engine here: it answers
		// the link's attribute.
		private sealed class PageElement : RealProxy
		{
			private readonly string attribute;

			public PageElement(string attribute) : base(Type.GetType("Mono.WebBrowser.DOM.IElement, Mono.WebBrowser"))
			{
				this.attribute = attribute;
			}

			public override IMessage Invoke(IMessage message)
			{
				IMethodCallMessage call = (IMethodCallMessage)message;
				return new ReturnMessage(call.MethodName == "GetAttribute" ? attribute : null, null, 0, call.LogicalCallContext, call);
			}
		}

		// A click on a link of a record's heading (WebBrowser1_DocumentCompleted joins each link to HeadingLink_Click). InsertLinkTags writes the link, the
		// record's kind and its id with the hidden separator; the hidden link and kind names get their
		// own field names as stand-ins. Returns the forms the click opened.
		internal static List<Form> ClickLink(FormConsultHistory karte, string link, string kind, int id)
		{
			string[] names = "CertificateLink EditLink LabelLink DeleteLink SoapKind CommentKind BloodExamKind FilaExamKind NekoExamKind NyoExamKind BenExamKind VacKind FilaKind NomiKind KyokenKind".Split(' ');
			string separator = (string)typeof(MDIParentStart).Assembly.GetType("g.kk").GetMethod("aazi", Reflect.Any).Invoke(null, null);
			object element = Activator.CreateInstance(typeof(HtmlElement), Reflect.Any, null, new object[] { null, null, new PageElement(link + separator + kind + separator + id).GetTransparentProxy() }, null);
			using (ModalCloser closer = new ModalCloser())
			{
				try
				{
					Array.ForEach(names, name => Reflect.Set(karte, name, name));
					Reflect.Call(karte, "HeadingLink_Click", element, EventArgs.Empty);
				}
				finally
				{
					Array.ForEach(names, name => Reflect.Set(karte, name, null));
				}
				return closer.Seen;
			}
		}

		// The certificate settings of the filaria and blood exams (CertificateLink), the edits of the urine exam, the
		// blood exam, the comment and the SOAP (EditLink) and the comment's delete (DeleteLink), each through its kind's
		// dispatcher.
		[Theory]
		[InlineData("CertificateLink", "FilaExamKind")]
		[InlineData("EditLink", "NyoExamKind")]
		[InlineData("EditLink", "BloodExamKind")]
		[InlineData("CertificateLink", "BloodExamKind")]
		[InlineData("DeleteLink", "CommentKind")]
		[InlineData("EditLink", "CommentKind")]
		[InlineData("EditLink", "SoapKind")]
		public void HeadingLinkAsksForTheLicence(string link, string kind)
		{
			FormConsultHistory karte = Reflect.OpenPetKarte();

			Assert.Equal(new[] { "MessageBoxForm" }, ClickLink(karte, link, kind, 3).Select(f => f.GetType().Name));
			Assert.Empty(ClickLink(karte, link, "", 3));
		}

		// A kind of the image list chosen shows its thumbnails, then reads the pet's image list
		// (画像一覧), whose table names and connection are in w.ac.
		[Fact]
		public void ImageKindReadsTheImageList()
		{
			FormConsultHistory karte = Reflect.OpenPetKarte();
			// All first, so that choosing images is a change (All's own read stops alike).
			Record.Exception(() => ((RadioButton)Reflect.Get(karte, "ekarteImgDataAllRadio")).Checked = true);
			Exception stop = Assert.ThrowsAny<Exception>(() => Reflect.Press(Reflect.Get(karte, "ekarteImgDataImgRadio")));

			Assert.Contains("modTacker", stop.InnerException.Message);
			Assert.IsType<TypeInitializationException>(stop.InnerException.InnerException);
		}

		// A click on the ward list takes its chosen hospitalization to the list's delete and karte buttons.
		[Fact]
		public void WardListClickTakesItsRow()
		{
			FormConsultHistory karte = Reflect.OpenPetKarte();
			C1FlexGrid ward = (C1FlexGrid)Reflect.Get(karte, "GrdByoto");
			DataTable hosp = new DataTable();
			hosp.Columns.Add("hosp_id", typeof(int));
			hosp.Rows.Add(5);
			Reflect.Call(karte, "FillListGrid", ward, hosp);
			ward.Row = ward.Rows.Fixed;
			Button delete = (Button)Reflect.Get(karte, "btnDeleteByoto");
			delete.Enabled = false;
			Reflect.Press(ward);

			Assert.True(delete.Enabled);
			Assert.True(((Button)Reflect.Get(karte, "btnKarteByoto")).Enabled);
		}
	}
}
