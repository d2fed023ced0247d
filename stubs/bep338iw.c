/* Stand-in for bep338iw.dll, the legacy access dongle's library (App/Reporting/NativeMethods.vb).
   It answers as when no dongle is fitted: AccdV gives a non-zero code and Dscbf1 calls nothing back. */
typedef int (*ValidationCallback)(int a, int b, int c, int d);

int AccdV(int *v, int mode) { return 1; }

int Dscbf1(ValidationCallback willBeIgnored, int mode) { return 1; }
