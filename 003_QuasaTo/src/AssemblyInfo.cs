using Microsoft.Tools.WindowsInstallerXml.Bootstrapper;

// Burn's host (mbahost) loads the assembly that BootstrapperCore.config names and creates the
// class this attribute names, then calls its Run().
[assembly: BootstrapperApplication(typeof(QuasaTo.QuasaTo))]
