using PdfSharp.Drawing;

namespace FormCommon
{
    /// <summary>How a print class lays out and prints its forms.</summary>
    public class PrintParameters
    {
        public enum FormKindEnum
        {
            /// <summary>Statements fill the slots of a page one after another.</summary>
            Default,
            /// <summary>Each page repeats one statement in every slot.</summary>
            AllSameRecipient
        }

        public enum PrintTypeEnum
        {
            /// <summary>The layout is printed with the data.</summary>
            Default,
            /// <summary>Only the data is printed, on paper that already carries the form.</summary>
            PrePrinted
        }

        public FormKindEnum FormKind { get; set; }
        public bool IsDraft { get; set; }
        public PrintTypeEnum PrintType { get; set; }

        /// <summary>Shift of the printed page, in points (right and down).</summary>
        public XPoint PrePrintedOffset { get; set; }

        /// <summary>Added to the printed page's width and height, in points, to scale it.</summary>
        public XSize PrePrintedSizeOffset { get; set; }
    }
}
