using System.Runtime.CompilerServices;

// ValdaVik prints through EvviZo's preview (FormPrintPreview, DialogPrintSettingBloodCerti.PrintMode); the tests drive the program's own classes.
[assembly: InternalsVisibleTo("ValdaVik")]
[assembly: InternalsVisibleTo("EvviZo.Tests")]
[assembly: InternalsVisibleTo("ValdaVik.Tests")]
