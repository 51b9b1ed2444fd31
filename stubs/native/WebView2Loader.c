/* Stand-in for WebView2Loader.dll: a near-empty shared library, embedded into Launcher.exe
   as Launcher.WebView2Loader.dll, so that NativeLoader.LoadLibrary has a real library to load. */
int WebView2LoaderStandIn(void)
{
    return 0;
}
