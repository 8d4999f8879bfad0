/* Stand-in for EasyInner.dll, the turnstile terminals' SDK: state per terminal, templates in files, card reads and stored tickets from text files, commands to a log. */
#include <stdio.h>
#include <stdlib.h>
#include <string.h>
#include <stdarg.h>
#include <time.h>
#include <sys/stat.h>

#define UC unsigned char
#define TAM 844 /* template size; its first 10 bytes hold the card as ASCII digits */

static struct { int u215, cmdcurto, relsegundos, espera, giro; char cartao[11]; long lidos, bilhetes; } T[10000];
static int tipo, padrao, porta, aberta;
static char cfg[8192];

static const char *dir(void) { const char *d = getenv("EASYINNER_DIR"); return d ? d : "EasyInner"; }

static void caminho(char *p, const char *var, const char *arq)
{
	const char *v = getenv(var);
	if (v) snprintf(p, 512, "%s", v); else snprintf(p, 512, "%s/%s", dir(), arq);
}

static UC cmd(int inner, const char *fmt, ...)
{
	char p[512]; FILE *f; va_list a;
	if (!aberta) return 2;
	caminho(p, "EASYINNER_LOG", "EasyInner.log");
	if (!(f = fopen(p, "a"))) return 1;
	fprintf(f, "%d ", inner);
	va_start(a, fmt); vfprintf(f, fmt, a); va_end(a);
	fputc('\n', f); fclose(f);
	return 0;
}

static UC set(const char *fmt, ...)
{
	size_t n = strlen(cfg); va_list a;
	va_start(a, fmt); vsnprintf(cfg + n, sizeof cfg - n, fmt, a); va_end(a);
	return 0;
}

/* answers 128 (not ready) for the polls still owed, then 0 */
static int espera(int inner) { return T[inner].espera > 0 ? (T[inner].espera--, 128) : 0; }

/* Connection */
UC DefinirTipoConexao(UC t) { tipo = t; return 0; }
UC DefinirPadraoCartao(UC p) { padrao = p; return 0; }
UC AbrirPortaComunicacao(int p) { if (aberta) return 3; porta = p; aberta = 1; mkdir(dir(), 0777); return 0; }
void FecharPortaComunicacao(void) { aberta = 0; }
UC Ping(int inner) { return aberta ? 0 : 2; }
UC PingOnLine(int inner) { return aberta ? 0 : 2; }
void Utilizar215(int inner, int u) { T[inner].u215 = u; }
void UtilizarCmdCurtoCatraca(int inner, int u) { T[inner].cmdcurto = u; }
void UtilizarRelogioSegundos(int inner, int u) { T[inner].relsegundos = u; }

/* Commands the terminal carries out at once */
#define CMD(f) UC f(int inner) { return cmd(inner, #f); }
CMD(AcionarRele1) CMD(AcionarRele2) CMD(ManterRele1Acionado) CMD(ManterRele2Acionado)
CMD(DesabilitarRele1) CMD(DesabilitarRele2) CMD(AcionarBipCurto) CMD(AcionarBipLongo)
CMD(LigarBackLite) CMD(DesligarBackLite) CMD(EnviarComandoAcessoNegado) CMD(ResetarModoOnLine)

/* A release makes the next ReceberDadosOnLine report the turn: origin 10 entry, 11 exit */
#define LIBERA(f, g) UC f(int inner) { T[inner].giro = g; return cmd(inner, #f); }
LIBERA(LiberarCatracaEntrada, 10) LIBERA(LiberarCatracaSaida, 11) LIBERA(LiberarCatracaEntradaInvertida, 10)
LIBERA(LiberarCatracaSaidaInvertida, 11) LIBERA(LiberarCatracaDoisSentidos, 10)

UC EnviarRelogio(int inner, UC d, UC m, UC a, UC h, UC mi, UC s)
{ return cmd(inner, "EnviarRelogio %02d/%02d/%02d %02d:%02d:%02d", d, m, a, h, mi, s); }
UC EnviarMensagemPadraoOnLine(int inner, UC data, char *msg)
{ return cmd(inner, "EnviarMensagemPadraoOnLine %d %s", data, msg); }
UC EnviarMensagemTemporariaOnLine(int inner, UC data, char *msg, UC tempo)
{ return cmd(inner, "EnviarMensagemTemporariaOnLine %d %d %s", data, tempo, msg); }
UC EnviarFormasEntradasOnLine(int inner, UC dig, UC eco, UC forma, UC tempo, UC cursor)
{ return cmd(inner, "EnviarFormasEntradasOnLine %d %d %d %d %d", dig, eco, forma, tempo, cursor); }

/* Settings gathered without a terminal, sent to one by the Enviar* calls below */
#define SET0(f) UC f(void) { return set(" " #f ";"); }
#define SET1(f) UC f(UC a) { return set(" " #f " %d;", a); }
#define SET2(f) UC f(UC a, UC b) { return set(" " #f " %d %d;", a, b); }
#define SET4(f) UC f(UC a, UC b, UC c, UC d) { return set(" " #f " %d %d %d %d;", a, b, c, d); }
#define MSG(f) UC f(UC data, char *msg) { return set(" " #f " %d %s;", data, msg); }
#define ENVIA(f) UC f(int inner) { UC r = cmd(inner, #f ":%s", cfg); cfg[0] = 0; return r; }
SET0(ConfigurarInnerOffLine) SET0(ConfigurarInnerOnLine) SET2(ConfigurarAcionamento1) SET2(ConfigurarAcionamento2)
SET1(ConfigurarTipoLeitor) SET1(ConfigurarLeitor1) SET1(ConfigurarLeitor2) SET2(HabilitarTeclado)
SET1(DefinirQuantidadeDigitosCartao) SET2(HabilitarMudancaOnLineOffLine) SET4(DefinirEntradasMudancaOffLine)
SET1(DefinirEntradasMudancaOnLine) SET4(DefinirConfiguracaoTecladoOnLine)
MSG(DefinirMensagemEntradaOffLine) MSG(DefinirMensagemSaidaOffLine) MSG(DefinirMensagemPadraoOffLine)
MSG(DefinirMensagemPadraoMudancaOffLine) MSG(DefinirMensagemPadraoMudancaOnLine)
ENVIA(EnviarConfiguracoes) ENVIA(EnviarMensagensOffLine) ENVIA(EnviarConfiguracoesMudancaAutomaticaOnLineOffLine)

/* Next line "terminal ..." of a file for this terminal; each line is read once per terminal, across starts too
   (the position is kept in <file>.<terminal>) */
static int proxima(int inner, const char *var, const char *arq, long *pos, char *linha)
{
	char p[512], q[530]; FILE *f; int t, achou = 0;
	caminho(p, var, arq); snprintf(q, sizeof q, "%s.%d", p, inner);
	if (!*pos && (f = fopen(q, "r"))) { if (fscanf(f, "%ld", pos) != 1) *pos = 0; fclose(f); }
	if (!(f = fopen(p, "r"))) return 0;
	fseek(f, 0, SEEK_END); if (*pos > ftell(f)) *pos = 0;
	fseek(f, *pos, SEEK_SET);
	while (!achou && fgets(linha, 256, f)) { *pos = ftell(f); achou = sscanf(linha, "%d", &t) == 1 && t == inner; }
	fclose(f);
	if ((f = fopen(q, "w"))) { fprintf(f, "%ld\n", *pos); fclose(f); }
	return achou;
}

/* Card reads: lines "terminal card [reader]" of the cards file; after a release, the turn */
UC ReceberDadosOnLine(int inner, UC *origem, UC *compl, char *cartao, UC *d, UC *m, UC *a, UC *h, UC *mi, UC *s)
{
	char linha[256], c[64] = ""; int t, o = 1; time_t agora = time(0); struct tm *tm = localtime(&agora);
	if (!aberta) return 2;
	if (T[inner].giro) { o = T[inner].giro; T[inner].giro = 0; }
	else if (!proxima(inner, "EASYINNER_CARDS", "cartoes.txt", &T[inner].lidos, linha) || sscanf(linha, "%d %63s %d", &t, c, &o) < 2) return 128;
	strcpy(cartao, c); *origem = o; *compl = 0;
	*d = tm->tm_mday; *m = tm->tm_mon + 1; *a = tm->tm_year % 100;
	*h = tm->tm_hour; *mi = tm->tm_min; *s = tm->tm_sec;
	return 0;
}

/* Tickets stored offline: lines "terminal type card dd/mm/yy hh:mm" of the tickets file */
UC ColetarBilhete(int inner, UC *tp, UC *d, UC *m, UC *a, UC *h, UC *mi, char *cartao)
{
	char linha[256]; int t, v[6];
	if (!aberta) return 2;
	if (!proxima(inner, "EASYINNER_TICKETS", "bilhetes.txt", &T[inner].bilhetes, linha)
	    || sscanf(linha, "%d %d %63s %d/%d/%d %d:%d", &t, v, cartao, v + 1, v + 2, v + 3, v + 4, v + 5) < 8) return 1;
	*tp = v[0]; *d = v[1]; *m = v[2]; *a = v[3] % 100; *h = v[4]; *mi = v[5];
	return 0;
}

/* Templates: file <dir>/inner<N>.bio, one 844-byte template after another */
static FILE *abre(int inner, const char *modo)
{
	char p[512];
	snprintf(p, sizeof p, "%s/inner%d.bio", dir(), inner);
	return fopen(p, modo);
}

static long carrega(int inner, UC **v)
{
	FILE *f = abre(inner, "rb"); long n = 0;
	if (f) { fseek(f, 0, SEEK_END); n = ftell(f) / TAM; rewind(f); }
	*v = malloc((n + 1) * TAM);
	if (f) { n = fread(*v, TAM, n, f); fclose(f); }
	return n;
}

static void grava(int inner, UC *v, long n)
{
	FILE *f = abre(inner, "wb");
	fwrite(v, TAM, n, f); fclose(f); free(v);
}

static long acha(UC *v, long n, const char *cartao)
{
	long i;
	for (i = 0; i < n; i++) if (!strncmp((char *)v + i * TAM, cartao, 10)) return i;
	return -1;
}

UC EnviarUsuarioBio(int inner, UC *tpl)
{
	UC *v; long n, i;
	if (!aberta) return 2;
	n = carrega(inner, &v);
	if ((i = acha(v, n, (char *)tpl)) < 0) i = n++;
	memcpy(v + i * TAM, tpl, TAM);
	grava(inner, v, n);
	T[inner].espera = 1;
	return 0;
}

UC UsuarioFoiEnviado(int inner, UC online) { return aberta ? espera(inner) : 2; }

UC SolicitarUsuarioCadastradoBio(int inner, char *cartao)
{
	UC *v; long n, i;
	if (!aberta) return 2;
	n = carrega(inner, &v); i = acha(v, n, cartao); free(v);
	if (i < 0) return 1;
	snprintf(T[inner].cartao, 11, "%s", cartao);
	T[inner].espera = 1;
	return 0;
}

UC ReceberUsuarioCadastradoBio(int inner, UC online, UC *tpl)
{
	UC *v; long n, i;
	if (!aberta) return 2;
	if (!T[inner].cartao[0]) return 1;
	if (espera(inner)) return 128;
	n = carrega(inner, &v);
	if ((i = acha(v, n, T[inner].cartao)) >= 0) memcpy(tpl, v + i * TAM, TAM);
	free(v); T[inner].cartao[0] = 0;
	return i < 0;
}

UC SolicitarExclusaoUsuario(int inner, char *cartao)
{
	if (!aberta) return 2;
	snprintf(T[inner].cartao, 11, "%s", cartao);
	T[inner].espera = 1;
	return 0;
}

UC UsuarioFoiExcluido(int inner, UC online)
{
	UC *v; long n, i;
	if (!aberta) return 2;
	if (!T[inner].cartao[0]) return 1;
	if (espera(inner)) return 128;
	n = carrega(inner, &v); i = acha(v, n, T[inner].cartao); T[inner].cartao[0] = 0;
	if (i < 0) { free(v); return 132; }
	memmove(v + i * TAM, v + (i + 1) * TAM, (n - i - 1) * TAM);
	grava(inner, v, n - 1);
	return 0;
}
