/*
 * Renders 1095-B records onto a PDF template carried as an embedded resource, producing either a
 * memory stream or printed output. Each public method runs the same pipeline: keep the I_1095_B
 * items, convert each to fields with ToFieldData, let FillFormsData split the fields into pages,
 * then push each page into a FireFormCode.Generate created from the template stream. The two
 * methods differ only at the end: PrintToPDF reads the saved document back into memory, and Print
 * hands the saved files to FireFormCode.Render.
 */
using System;
using System.Collections.Generic;
using System.Linq;
using System.Reflection;
using System.IO;
using FormCommon;
using FireFormData;
using FireFormData.Forms2022;
using FireFormInterfaces;
using FireFormInterfaces.Forms2022;


namespace FireFormPDF.Forms2022
{
    // -------------------------------------
	// FormTypeAttribute and FormYearAttribute are the keys to
	// Associate a print class with a version of a form
	// -------------------------------------
	[FireFormInterfaces.FormType("1095-B")]
    [FireFormInterfaces.FormYear(2022)]
	[FireFormInterfaces.Print("1095BIRS-2022-OUTPUT-Lndscp.pdf")]
    public class Print_1095BIRS_2022_OUTPUT_Lndscp : FireFormInterfaces.IPrint
	{
		public const string RESOURCE_NAME = "18aec31d-291d-4a20-9b91-21370566ea1a";

		/// <summary>
		/// Forms placed per page by FillFormsData; at 1, each form fills one page and its numbered
		/// fields end in 1.
		/// </summary>
		public const int FORMS_PER_PAGE = 1;

		// --------------------------------------------------
		//Returns the list of objects from the List "objects" that can be printed, in the order of the list
		// --------------------------------------------------
		public List<I_1095_B> ExtractOperableItems(List<object> objects)
		{
			Type t = typeof(I_1095_B);
			return objects.Where(q => t.IsAssignableFrom(q.GetType())).Select(q=>(I_1095_B)q).ToList();
		}

		// --------------------------------------------------
		// PrintToPDF
		// --------------------------------------------------
		public System.IO.Stream PrintToPDF(List<object> forms,PrintParameters parameters)
        {
			var formsList = ExtractOperableItems(forms);
			// Throws before the template is loaded when the input holds no I_1095_B item,
			// including when the list is empty.
			if (formsList.Count == 0) throw new Exception("No printable forms found");

			List<List<DataCore.FieldData>> fd = new List<List<DataCore.FieldData>>();
			foreach(var form in formsList)
            {
				fd.Add((form as _1095_B).ToFieldData());
			}

			// The same-recipient flag decides whether FillFormsData repeats a form across a page
			// or packs separate forms together.
			List<List<DataCore.FieldData>> data=FillFormsData(fd, FORMS_PER_PAGE, parameters.FormKind==PrintParameters.FormKindEnum.AllSameRecipient);	

			var assembly = Assembly.GetExecutingAssembly();
			var stream = assembly.GetManifestResourceStream(RESOURCE_NAME);
			// Draft mode is passed straight through; the third argument is true only for the
			// Default print type.
			FireFormCode.Generate g = new FireFormCode.Generate(stream,parameters.IsDraft,parameters.PrintType==PrintParameters.PrintTypeEnum.Default);

			foreach (var recipientsForms in data)
			{
				g.ApplyDataToPage(recipientsForms);
			}

			// GetTempFileName creates the file and Save fills it; its bytes are copied into the
			// MemoryStream before deletion, so the returned stream does not depend on the file.
			var fileName = Path.GetTempFileName();
			g.Save(fileName);
			MemoryStream ms = new MemoryStream(File.ReadAllBytes(fileName));
			ms.Position = 0;
			File.Delete(fileName);
			return ms;
		}

		// --------------------------------------------------
		// Print
		// --------------------------------------------------
		public void Print(List<object> forms, PrintParameters parameters)
        {
			var formsList = ExtractOperableItems(forms);
			if (formsList.Count == 0) throw new Exception("No printable forms found");

			List<List<DataCore.FieldData>> fd=new List<List<DataCore.FieldData>>();
			foreach (var form in formsList)
			{
				fd.Add((form as _1095_B).ToFieldData());
			}


			List<List<DataCore.FieldData>> data = FillFormsData(fd,FORMS_PER_PAGE, parameters.FormKind == PrintParameters.FormKindEnum.AllSameRecipient);


			var assembly = Assembly.GetExecutingAssembly();
			var stream = assembly.GetManifestResourceStream(RESOURCE_NAME);
			FireFormCode.Generate g = new FireFormCode.Generate(stream, parameters.IsDraft, parameters.PrintType == PrintParameters.PrintTypeEnum.Default);

			foreach (var recipientsForms in data)
			{
				g.ApplyDataToPage(recipientsForms);
			}

			var fileNames = g.SaveToFiles();
			var p = new FireFormCode.Render(fileNames,parameters.PrePrintedOffset,parameters.PrePrintedSizeOffset);
			p.PrintPdf();


		}

        /// <summary>
        /// Takes one field list per form and returns one per page, cloning each field first and
        /// renaming the clone when its name contains '#'.
        /// </summary>
        private List<List<DataCore.FieldData>> FillFormsData(List<List<DataCore.FieldData>> data, int numberOfFormsPerPage, bool sameRecipientPerPage)
        {
			List<List<DataCore.FieldData>> newData=new List<List<DataCore.FieldData>>();
			if (sameRecipientPerPage == true)
			{
				foreach (var form in data)
				{
					List<DataCore.FieldData> newFormList = new List<DataCore.FieldData>();
					// i is the copy number on the page and is appended to numbered fields: at 3
					// per page, 'X#' appears as 'X#1', 'X#2' and 'X#3'.
					for(int i = 1; i <= numberOfFormsPerPage; ++i)
					{	
					
						foreach (var field in form)
						{
							var copyField = field.Clone();
							if (copyField.Name.Contains("#")) copyField.Name += i;	//we simply add a number at the end for each form, nothing special
							newFormList.Add(copyField);
						}
					}
					newData.Add(newFormList);
				}

			}
			else
			{
				var count = 1;
				var formsPageList = new List<DataCore.FieldData>();
				foreach (var form in data)
				{
					foreach (var field in form)
					{
						var copyField = field.Clone();
						if (copyField.Name.Contains("#")) copyField.Name += count; //we simply add a number at the end for each form, nothing special
						formsPageList.Add(copyField);
					}
					// Once count reaches the per-page limit the page is closed; resetting it to 0
					// lets the increment below restart the next page at slot 1.
					if (count >= numberOfFormsPerPage) { //page is full
						newData.Add(formsPageList);
						count = 0;
						formsPageList = new List<DataCore.FieldData>();
					}
					count++;
				}
				// Adds a last page holding fewer forms than the limit; nothing is added when no
				// forms were packed.
				if (formsPageList.Count > 0) 
					newData.Add(formsPageList);
			}
			return newData;
        }
    }
}
