/* Stand-in for Windows avicap32.dll: no video capture driver is present. */

int capGetDriverDescriptionA(short driver, char *name, int cbname, char *ver, int cbver) { return 0; }
int capCreateCaptureWindowA(char *title, int style, int x, int y, int w, short h, int parent, int id) { return 0; }
