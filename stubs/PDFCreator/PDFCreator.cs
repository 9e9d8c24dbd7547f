// STAND-IN for PDFCreator's COM interop types (Interop.PDFCreator), which need PDFCreator itself
// and cannot be had here. Not part of the program. FrmFaktorPercent declares a clsPDFCreator and a
// clsPDFCreatorError but calls no member of either: its PDF export prints to the printer named
// "PDFCreator", which here is a CUPS queue that writes PDFs (stubs/cups/setup.sh).
namespace PDFCreator
{
    public class clsPDFCreator { }

    public class clsPDFCreatorError { }
}
