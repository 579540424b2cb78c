namespace QuasaTo
{
    /// <summary>
    /// Helper for status codes that come back as signed ints.
    /// </summary>
    class Hresult
    {
        /// <summary>
        ///    Determines whether a status code is a success code (S_*) or a failure code (E_*).
        /// </summary>
        /// <remarks>
        ///    Success codes have the high bit clear, failure codes have the high bit set.  A
        ///    more specific test for failure is FAILED() (uMsg >= 0x80000000).  Unless the
        ///    HRESULT is wrapped with MAKE_HRESULT() it will be a winerror.h status code.
        ///    Sign extension will cause failure HRESULTS to appear as negative numbers.
        /// </remarks>
        public static bool Succeeded(int status) { return (status >= 0); }
    }
}
