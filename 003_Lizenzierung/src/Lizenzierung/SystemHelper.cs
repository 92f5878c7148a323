/*
 * Static helpers used around licensing: environment detection (web request, service, hosted
 * runtime, Windows CE), connectivity and proxy setup, UI culture switching, embedded resource and
 * image loading, registry and ACL access, duration and timestamp text, HTML encoding and an
 * assembly report. Several probes cache their outcome in static int fields, with 1 meaning true,
 * so a decided probe is not repeated. The static constructor fixes PaintStyles, HostedState and
 * SymmetricAlgorithmType before any member runs. CaptureControl invokes GetStyleMethod and
 * SetStyleMethod, which only TryInitializeStyleMethods assigns, so that call has to succeed first.
 */
using System;
using System.Net.Sockets;
using System.Windows.Forms;
using System.Threading;
using System.Net;
using System.ComponentModel;
using System.IO;
using System.Collections;
using System.Globalization;
using System.Reflection;
using System.Reflection.Emit;
using System.Web;
using System.Runtime.InteropServices;
using System.Drawing;
using System.Drawing.Imaging;
using Microsoft.Win32;
using System.Text;
using System.Security.AccessControl;
using System.Security.Cryptography;

namespace Lizenzierung
{
  /// <summary>
  /// Alle nach der Lizenzierung benötigten Hilfsfunktionen und Klassen
  /// </summary>
  [EditorBrowsable(EditorBrowsableState.Never)]
  internal static partial class SystemHelper
  {
    #region private Felder
    /// <summary>
    /// Type that CreateSymmetricAlgorithm instantiates. The static constructor sets it once: first
    /// from a type loaded by name, otherwise from one of two fallback types.
    /// </summary>
    internal static Type SymmetricAlgorithmType;
    /// <summary>
    /// Per thread because of ThreadStatic, so each thread starts at 0. 0 means not found yet and 1
    /// means an HttpContext was seen; a negative result is never stored.
    /// </summary>
    [ThreadStatic]
    internal static int WebCheckState = 0;
    /// <summary>
    /// -1 means not computed; IsNonInteractive then stores 0 for interactive or 1 for
    /// non-interactive.
    /// </summary>
    internal static int NonInteractiveState = -1;
    /// <summary>
    /// Stays -1 only until the static constructor runs; afterwards 0 or 1 as set by
    /// DetectHostedRuntime.
    /// </summary>
    internal static int HostedState = -1;
    /// <summary>
    /// -1 means not computed; IsWinCe stores 0 or 1 under a lock.
    /// </summary>
    internal static int WinCeState = -1;
    /// <summary>
    /// 0 means not tested, -1 means the RijndaelManaged constructor succeeded, 1 means it threw
    /// InvalidOperationException.
    /// </summary>
    internal static int RijndaelState = 0;
    /// <summary>
    /// Non-public Control instance methods looked up by TryInitializeStyleMethods; CaptureControl
    /// and CollectStyledControls invoke them through reflection.
    /// </summary>
    internal static MethodInfo SetStyleMethod;
    internal static MethodInfo GetStyleMethod;
    /// <summary>
    /// Style flags that a capture switches off on each affected control and then switches back on.
    /// </summary>
    internal static readonly ControlStyles PaintStyles;
    /// <summary>
    /// 0 means not tried, 1 means the lookup ran without an exception, -1 means it failed; a
    /// failure is never retried.
    /// </summary>
    internal static int StyleMethodsState;
    /// <summary>
    /// Holds either the Type found by HtmlEncode or a marker string telling HtmlEncode to use
    /// HttpUtility instead.
    /// </summary>
    internal static object HtmlEncoderType;
    /// <summary>
    /// Delegate for RunNativePreparation, created on first use by GrantFullAccess and reused for
    /// every later thread.
    /// </summary>
    internal static ThreadStart CleanupThreadStart;
    #endregion

    static SystemHelper()
    {
      // On runtime major version 2 or later both OptimizedDoubleBuffer and DoubleBuffer are used;
      // earlier runtimes get DoubleBuffer alone.
      PaintStyles = System.Environment.Version.Major >= 2 ? ControlStyles.OptimizedDoubleBuffer | ControlStyles.DoubleBuffer : ControlStyles.DoubleBuffer;
      try
      {
        // Any exception escaping detection leaves the hosted state at 0, so IsHosted reports
        // false.
        DetectHostedRuntime();
      }
      catch
      {
        HostedState = 0;
      }

      try
      {
        // Loading the assembly or type by name may fail in any way; every exception is swallowed
        // and the fallback below decides.
        System.Reflection.Assembly assembly = System.Reflection.Assembly.Load(global::T.U(1987));
        SymmetricAlgorithmType = assembly.GetType(global::T.U(1988));
      }
      catch(System.IO.FileNotFoundException)
      {
      }
      catch(System.Exception)
      {
      }

      // Fallback choice: RijndaelCompat when IsRijndaelAvailable is true, meaning the
      // RijndaelManaged constructor threw InvalidOperationException, otherwise RijndaelManaged
      // itself.
      if (SymmetricAlgorithmType == null)
      {
        SymmetricAlgorithmType = IsRijndaelAvailable ? typeof(RijndaelCompat) : typeof(System.Security.Cryptography.RijndaelManaged);
      }
    }

    #region überprüft, ob der Prozess unter IIS läuft
    /// <summary>
    /// prüft, ob das laufende Programm durch den ASP.NET Worker Prozess angestoßen wird.
    /// </summary>
    public static bool IsWebHostedCached
    {
      get
      {
        // Only a positive result is cached, so on a thread without an HttpContext the check runs
        // again on every read; an exception counts as not web-hosted.
        if (WebCheckState == 0)
        {
          try
          {
            if (HasHttpContext())
              WebCheckState = 1;
          }
          catch {}
        }
        return WebCheckState == 1;
      }
    }

    /// <summary>
    /// Keeping the HttpContext access in its own method lets a failure to load System.Web surface
    /// at the call inside the try of IsWebHostedCached.
    /// </summary>
    private static bool HasHttpContext()
    {
      return System.Web.HttpContext.Current != null;
    }
    #endregion

    /// <summary>
    /// prüft, ob das laufende Programm im Kontext von IIS oder ASP.NET ausgeführt wird.
    /// </summary>
    public static bool IsWebContext
    {
      get
      {
        if (IsWebHostedCached)
          return true;

        // This second check sits outside any try, so an exception from it reaches the caller; a
        // hit also sets the per-thread cache.
        if (System.Web.HttpContext.Current != null)
        {
          WebCheckState = 1;
          return true;
        }
        return false;
      }
    }
    #region überprüft, ob der Prozess in einem Dienst läuft
    /// <summary>
    /// prüft, ob das laufende Programm ein Dienst ist
    /// </summary>
    public static bool IsNonInteractive
    {
      get
      {
        if (NonInteractiveState == -1)
          NonInteractiveState = Environment.UserInteractive || IsWebContext ? 0 : 1;
        return NonInteractiveState == 1;
      }
    }
    #endregion

    public static bool IsHosted
    {
      get
      {
        // Only reads the value fixed by the static constructor; it is never recomputed.
        return HostedState == 1;
      }
    }

    internal static void DetectHostedRuntime()
    {
      // Set first so that any early return or swallowed exception leaves 0.
      HostedState = 0;

      try
      {
        try
        {
          // A current HttpContext alone is enough to count as hosted.
          if (System.Web.HttpContext.Current != null)
          {
            HostedState = 1;
            return;
          }
        }
        catch{}

        // Otherwise a specific library file in the runtime directory is looked for; hosted is 1
        // only if it loads with flag 2 and FreeLibrary then returns nonzero.
        string libraryPath = System.Runtime.InteropServices.RuntimeEnvironment.GetRuntimeDirectory() + global::T.U(1989);
        if (File.Exists(libraryPath))
        {
          IntPtr module = NativeFileApi.LoadLibraryEx(libraryPath, IntPtr.Zero, 2u);
          // A failed load is retried once with the same arguments.
          if (module == IntPtr.Zero)
            module = NativeFileApi.LoadLibraryEx(libraryPath, IntPtr.Zero, 2u);
          if ((module != IntPtr.Zero) && (NativeFileApi.FreeLibrary(module) != 0))
            HostedState = 1;
        }
      }
      catch{}
    }

    /// <summary>
    /// prüft, ob das Programm unter Windows CE läuft
    /// </summary>
    public static bool IsWinCe
    {
      get
      {
        if (WinCeState == -1)
        {
          // Double-checked locking on SyncLockHolder.SyncRoot: only the first thread inside the
          // lock computes the value, and later readers skip the lock.
          lock (SyncLockHolder.SyncRoot)
          {
            if (WinCeState == -1)
            {
              // The platform value is tested bitwise against PlatformID.WinCE; only a nonzero
              // result leads to the NativeFileApi.T call, whose nonzero return gives 1.
              if ((Environment.OSVersion.Platform & PlatformID.WinCE) != 0)
                WinCeState = NativeFileApi.T(NativeFileApi.SM_REMOTESESSION) == 0 ? 0 : 1;
              else
                WinCeState = 0;
            }
          }
        }
        return WinCeState == 1;
      }
    }

    public static bool IsRijndaelAvailable
    {
      get
      {
        if (RijndaelState == 0)
        {
          try
          {
            // The instance is created only to see whether construction throws. Exceptions other
            // than InvalidOperationException propagate and leave the state at 0, so the test runs
            // again next time.
            new RijndaelManaged();
            RijndaelState = -1;
          }
          catch(InvalidOperationException)
          {
            RijndaelState = 1;
          }
        }
        return RijndaelState == 1;
      }
    }

    #region prüft, ob der Host des URI erreichbar ist
    /// <summary>
    /// prüft, ob der Host des URI erreichbar ist
    /// </summary>
    /// <param name="url">der zu testende URL</param>
    /// <returns>true wenn die Verbindung aufgebaut werden konnte, sonst false</returns>
    public static bool CanConnect(Uri url)
    {
      // A null argument falls back to a fixed default URI.
      if (url == null)
        url = new Uri(global::T.U(1990));
      try
      {
        // Success means only that a TCP connection to the host and port opened; nothing is sent.
        // Every exception, including DNS failure, yields false.
        TcpClient cli = new TcpClient();
        cli.Connect(url.Host, url.Port);
        cli.Close();
        return true;
      }
      catch
      {
        return false;
      }
    }
    #endregion
    #region erstellt einen WebProxy mit NetworkCredentials zur Verwendung in einem HttpWebRequest
    /// <summary>
    /// erstellt einen WebProxy mit NetworkCredentials zur Verwendung in einem HttpWebRequest
    /// </summary>
    /// <param name="adresse">die Adresse des Proxy-Servers</param>
    /// <param name="benutzer">Name des Benutzers</param>
    /// <param name="kennwort">Kennwort des Benutzers</param>
    /// <param name="domaene">Domäne des Benutzers</param>
    /// <returns></returns>
    public static WebProxy CreateProxy(string adresse, string benutzer, string kennwort, string domaene)
    {
      // A null or empty address throws ArgumentNullException.
      if (adresse == null || adresse.Length == 0)
        throw new ArgumentNullException(global::T.U(466));
      CredentialCache werte = new CredentialCache();
      NetworkCredential credential = new NetworkCredential(benutzer, kennwort, domaene);
      // An address that starts with neither of two seven-character prefixes (case-insensitive) and
      // contains no third marker gets the first prefix prepended, so new Uri below can parse it.
      if (string.Compare(adresse, 0, global::T.U(1206), 0, 7, true) != 0 && string.Compare(adresse, 0, global::T.U(1487), 0, 7, true) != 0 && adresse.IndexOf(global::T.U(1486)) == -1)
        adresse = global::T.U(1206) + adresse;
      Uri proxyUri = new Uri(adresse);
      // The same credential is registered for this proxy URI under four authentication type names,
      // so whichever scheme the proxy asks for finds it.
      werte.Add(proxyUri, global::T.U(1204), credential);
      werte.Add(proxyUri, global::T.U(1991), credential);
      werte.Add(proxyUri, global::T.U(1992), credential);
      werte.Add(proxyUri, global::T.U(1993), credential);
      // Local addresses bypass the proxy, and the bypass list is empty.
      return new WebProxy(adresse, true, new string[0], werte);
    }
    #endregion
    #region trennt Benutzer und Domäne von einem angegebenen Wert
    public static void SplitDomainUser(string detail, out string loginname, out string domaene)
    {
      ArgumentGuard.NotNull(detail, global::T.U(1994));
      loginname = null;
      domaene = null;

      int pos = detail.IndexOf('\\');
      if (pos > -1)
      {
        domaene = detail.Substring(0, pos);
        loginname = detail.Substring(pos + 1);
        return;
      }

      pos = detail.IndexOf('@');
      if (pos > -1)
      {
        loginname = detail.Substring(0, pos);
        domaene = detail.Substring(pos + 1);
        return;
      }

      loginname = detail;
    }
    #endregion
    #region ändert die aktuellen Regional- und als auch Landeseinstellungen
    /// <summary>
    /// Returns the UI culture that was active before the call, so the caller can restore it. If the
    /// argument is the very same object, it is returned unchanged.
    /// </summary>
    public static CultureInfo ApplyUiCulture(CultureInfo culture)
    {
      ArgumentGuard.NotNull(culture, global::T.U(1995));
      if (Thread.CurrentThread.CurrentUICulture == culture)
        return culture;

      CultureInfo werte = Thread.CurrentThread.CurrentUICulture;
      // A neutral culture cannot be a UI culture here, so it is replaced by the first specific
      // culture whose name starts with it. Example: "de" becomes the first "de-…" culture that
      // GetCultures lists.
      if (culture.IsNeutralCulture)
      {
        foreach (CultureInfo specific in CultureInfo.GetCultures(CultureTypes.SpecificCultures))
        {
          if (specific.Name.StartsWith(culture.Name))
          {
            culture = specific;
            break;
          }
        }
        // No specific match: nothing changes, and the previous culture is returned.
        if (culture.IsNeutralCulture)
          return werte;
      }
      Thread.CurrentThread.CurrentUICulture = culture;

      return werte;
    }
    #endregion
    #region gibt die aktuellen Regional- und als auch Landeseinstellungen zurück
    /// <summary>
    /// Outside a web context the current UI culture is returned as is. In a web request, side
    /// effect: the thread's UI culture stays switched to the chosen language.
    /// </summary>
    public static CultureInfo GetRequestCulture()
    {
      CultureInfo culture;
      CultureInfo res = Thread.CurrentThread.CurrentUICulture;
      if (!IsWebContext)
        return res;
      try
      {
        HttpContext context = HttpContext.Current;
        string[] cultures = context.Request.UserLanguages;
        if (cultures != null && cultures.Length > 0)
          foreach (string cult in cultures)
          {
            try
            {
              // Browser entries may carry a quality suffix; "en-US;q=0.8" is cut to "en-US" before
              // being parsed.
              int pos = cult.IndexOf(';');
              culture = new CultureInfo(pos == -1 ? cult : cult.Substring(0, pos));
              ApplyUiCulture(culture);
              // The first language that actually changes the UI culture wins. Unknown names throw
              // ArgumentException and are skipped, and the original culture is returned if none
              // applies.
              if (CultureInfo.CurrentUICulture != res)
                return CultureInfo.CurrentUICulture;
            }
            catch (ArgumentException)
            {
            }
          }
        return res;
      }
      catch
      {
        return res;
      }
    }
    #endregion
    #region sucht den Ressourcen-Stream einer bestimmten Klasse im angegebenen Assembly
    /// <summary>
    /// sucht den Ressourcen-Stream einer bestimmten Klasse im angegebenen Assembly
    /// </summary>
    /// <param name="type">Die Klasse, von der sich der Namensraum entnehmen lässt.</param>
    /// <param name="name">der gewünschte Ressource</param>
    /// <param name="ignoreCase">gibt an, ob die Namen mit IgnoreCase zu vergleichen sind.</param>
    /// <param name="actualName">der ermittelte besitzende Name</param>
    /// <returns>der Datenstream</returns>
    internal static Stream FindEmbeddedResource(Type type, string name, bool ignoreCase, out string actualName)
    {
      // First pass: tries the name qualified by the type's namespace, dropping the last namespace
      // segment each round. Example: type in A.B, name "x.png": tries "A.B.x.png", "A.x.png", then
      // "x.png". These lookups are always case-sensitive; ignoreCase affects only the scan after
      // the loop.
      string space = type == null ? "" : type.Namespace;
      string resourceName = name;
      actualName = null;
      if (space == null) space = "";
      while (true)
      {
        if (space.Length > 0)
          resourceName = space + '.' + name;
        else
          resourceName = name;

        Stream res = type.Assembly.GetManifestResourceStream(resourceName);
        if (res != null)
        {
          actualName = resourceName;
          return res;
        }

        // Stops after the unqualified name has been tried.
        if (space.Length == 0)
          break;

        int pos = space.LastIndexOf('.');
        if (pos > -1)
          space = space.Substring(0, pos);
        else
          space = "";
      }
      Stream extensionMatch = null;
      Stream found = null;
      // Second pass: scans all resource names. A name ending with the requested name returns at
      // once; otherwise the last resource ending with the same extension is kept as the result.
      string ext = Path.GetExtension(name);

      if (ignoreCase)
        ext = ext.ToLower(CultureInfo.InvariantCulture);

      try
      {
        string searchName = ignoreCase ? name.ToLower(CultureInfo.InvariantCulture) : name;

        foreach (string str in type.Assembly.GetManifestResourceNames())
        {
          string candidate = ignoreCase ? str.ToLower(CultureInfo.InvariantCulture) : str;
          if (candidate.EndsWith(searchName))
          {
            found = type.Assembly.GetManifestResourceStream(str);
            actualName = str;
            return found;
          }
          if (candidate.EndsWith(ext))
          {
            extensionMatch = type.Assembly.GetManifestResourceStream(str);
            found = extensionMatch;
            actualName = str;
          }
        }
      }
      finally
      {
        if (extensionMatch != null && extensionMatch != found) extensionMatch.Close();
      }
      // The extension match, or null when the scan found nothing.
      return extensionMatch;
    }
    internal static Stream OpenEmbeddedResource(Type type, string name, out string actualName)
    {
      // Case-sensitive form of FindEmbeddedResource.
      return FindEmbeddedResource(type, name, false, out actualName);
    }
    #endregion

    #region prüft, ob der Inhalt des Strings einen unterstützten Uri-Schema aufweist
    /// <summary>
    /// prüft, ob der Inhalt des Strings einen unterstützten Uri-Schema aufweist
    /// </summary>
    /// <param name="uri">der zu prüfende Inhalt des Strings</param>
    /// <returns>true, wenn der Uri als unterstützt gilt, sonst false</returns>
    public static bool IsUrl(string uri)
    {
      if (uri == null || uri.Length == 0)
        return false;

      if (string.Compare(uri, 0, Uri.UriSchemeHttp, 0, Uri.UriSchemeHttp.Length, true, CultureInfo.InvariantCulture) == 0 ||
        string.Compare(uri, 0, Uri.UriSchemeHttps, 0, Uri.UriSchemeHttps.Length, true, CultureInfo.InvariantCulture) == 0 ||
        string.Compare(uri, 0, Uri.UriSchemeFtp, 0, Uri.UriSchemeFtp.Length, true, CultureInfo.InvariantCulture) == 0 ||
        string.Compare(uri, 0, Uri.UriSchemeFile, 0, Uri.UriSchemeFile.Length, true, CultureInfo.InvariantCulture) == 0 ||
        IsLocalPath(uri))
        return true;

      return false;
    }
    #endregion
    #region prüft, ob der Inhalt des Strings einen unterstützten Uri-Schema für ein Image aufweist
    /// <summary>
    /// prüft, ob der Inhalt des Strings einen unterstützten Uri-Schema für ein Image aufweist
    /// </summary>
    /// <param name="uri">der zu prüfende Inhalt des Strings</param>
    /// <returns>true, wenn der Uri als unterstützt gilt, sonst false</returns>
    public static bool IsLocalPath(string uri)
    {
      // True when the text starts (case-insensitive) with one of three fixed prefixes, of lengths
      // 9, 9 and 7.
      if (uri == null || uri.Length == 0)
        return false;

      if (string.Compare(uri, 0, global::T.U(1996), 0, 9, true, CultureInfo.InvariantCulture) == 0 || string.Compare(uri, 0, global::T.U(1314), 0, 9, true, CultureInfo.InvariantCulture) == 0 || string.Compare(uri, 0, global::T.U(886), 0, 7, true, CultureInfo.InvariantCulture) == 0)
        return true;

      return false;
    }
    #endregion
    #region extrahiert das ent. Image aus dem Uri oder dem Datei-Name
    /// <summary>
    /// extrahiert das ent. Image aus dem Uri oder dem Datei-Name
    /// </summary>
    /// <param name="uri">der aktuelle Uri oder der Datei-Name</param>
    /// <param name="culture">die Länderkennung</param>
    /// <returns>das entsprechende Image, sonst null</returns>
    public static Image LoadImage(string uri, EvaluationContext culture)
    {
      Stream stream = null;
      try
      {
        // The stream is closed in the finally block in every case, which works because
        // LoadImageFromStream returns an independent copy. Any exception gives null.
        stream = T(ref uri, culture);
        if (stream == null)
          return null;
        return LoadImageFromStream(stream);
      }
      catch (Exception)
      {
        return null;
      }
      finally
      {
        if (stream != null) stream.Close();
      }
    }
    #endregion
    #region extrahiert das ent. Image aus dem Stream
    /// <summary>
    /// extrahiert das ent. Image aus dem Stream
    /// </summary>
    /// <param name="stream">der Stream</param>
    /// <returns>das entsprechende Image, sonst null</returns>
    public static System.Drawing.Image LoadImageFromStream(Stream stream)
    {
      try
      {
        Image tmp = null;

        if (stream == null)
          return null;

        // An image from Image.FromStream needs its stream for its whole lifetime, so it is copied
        // into a new Bitmap of the same size and the original is disposed. Any failure gives null.
        tmp = Image.FromStream(stream);
        if (tmp == null)
          return null;
        using (tmp)
        {
          return new Bitmap(tmp, tmp.Size);
        }
      }
      catch (Exception)
      {
        return null;
      }
    }
    #endregion
    #region extrahiert den Stream aus dem Uri oder dem Datei-Name
    /// <summary>
    /// extrahiert den Stream aus dem Uri oder dem Datei-Name
    /// </summary>
    /// <param name="uri">der aktuelle Uri oder der Datei-Name</param>
    /// <returns>der entsprechende Stream, sonst null</returns>
    public static Stream OpenResourceStream(string uri)
    {
      // Passes no culture; any change the callee makes to uri through ref is not returned.
      return T(ref uri, null);
    }
    #endregion
    #region liest den Inhalt aus dem Uri oder dem Datei-Name
    /// <summary>
    /// öffnet die angegebene Datei und liefert deren Inhalt in byte[]
    /// </summary>
    /// <param name="uri">der Dateiname</param>
    /// <returns>der Inhalt der Datei, sonst null</returns>
    public static byte[] ReadAllBytes(string uri)
    {
      using (Stream stream = OpenResourceStream(uri))
      {
        if (stream == null)
          return null;
        byte[] tmp = null;
        try
        {
          // Streams that cannot report Length throw here; tmp then stays null and the chunked path
          // below is taken.
          tmp = new byte[stream.Length];
        }
        catch
        { }
        if (tmp == null)
        {
          // Reads 1024-byte chunks into memory until Read returns 0.
          byte[] buffer = new byte[1024];
          using (MemoryStream memory = new MemoryStream())
          {
            int read = stream.Read(buffer, 0, buffer.Length);
            while (read > 0)
            {
              memory.Write(buffer, 0, read);
              read = stream.Read(buffer, 0, buffer.Length);
            }
            return memory.ToArray();
          }
        }
        else
        {
          // Known length: one Read into a buffer of that size.
          stream.Read(tmp, 0, tmp.Length);
          return tmp;
        }
      }
    }
    #endregion

    #region Delegate für die Hilfsfunktionen
    /// <summary>
    /// Lets CaptureControl call itself again on the control's owning thread.
    /// </summary>
    private delegate Bitmap ControlCaptureCallback(Control ctrl);
    #endregion
    #region kopiert den Inhalt des Controls in ein neues Bitmap
    /// <summary>
    /// kopiert den Inhalt des Controls in ein neues Bitmap
    /// </summary>
    /// <param name="ctrl">das gewünschte Control</param>
    /// <returns>das neue Bitmap</returns>
    public static Bitmap CaptureControl(Control ctrl)
    {
      // Null, disposed controls and controls on a disposed form give null.
      if (ctrl == null)
        return null;
      Form form = ctrl.FindForm();
      if (ctrl.IsDisposed || (form != null && form.IsDisposed))
        return null;
      // Called from another thread, the capture is marshalled to the UI thread through Invoke and
      // its result returned.
      if (ctrl.InvokeRequired)
        return ctrl.Invoke(new ControlCaptureCallback(CaptureControl), new object[] { ctrl }) as Bitmap;

      // The thread runs at highest priority during the capture; disposing the scope restores the
      // previous priority.
      using (SystemHelper.SetThreadPriority(ThreadPriority.Highest))
      {
        if (!ctrl.IsHandleCreated)
          ctrl.CreateControl();
        // The bitmap matches the control's current width and height in 32-bit RGB; a zero width or
        // height makes the Bitmap constructor throw ArgumentException.
        Bitmap map = new Bitmap(ctrl.Width, ctrl.Height, PixelFormat.Format32bppRgb);

        using (Graphics gfx = Graphics.FromImage(map))
        {
          IntPtr hdc = gfx.GetHdc();
          ArrayList arrContList = new ArrayList();
          try
          {
            // Turns off PaintStyles on the control and every descendant that has them, remembering
            // each one so the finally block can restore it.
            CollectStyledControls(ctrl, arrContList);

            // Sends message 791 with the bitmap's device context and flag value 23 to the
            // control's handle; the control draws into the bitmap.
            NativeFileApi.SendMessage(ctrl.Handle, 791u, hdc, new IntPtr(23));
            return map;
          }
          finally
          {
            // The device context is released and the styles restored even when sending fails,
            // before the bitmap reaches the caller.
            gfx.ReleaseHdc(hdc);
            foreach (Control ctl in arrContList)
              SystemHelper.SetStyleMethod.Invoke(ctl, new object[] { PaintStyles, true });
          }
        }
      }
    }
    /// <summary>
    /// Depth-first walk. The Contains check keeps a control from being recorded twice. GetStyle is
    /// true only when all flags in PaintStyles are set, so on runtime 2 or later a control needs
    /// both double-buffer flags to be recorded and cleared.
    /// </summary>
    private static void CollectStyledControls(Control ctrl, ArrayList list)
    {
      if (list.Contains(ctrl))
        return;

      if ((bool)GetStyleMethod.Invoke(ctrl, new object[] { PaintStyles }))
      {
        list.Add(ctrl);
        SetStyleMethod.Invoke(ctrl, new object[] { PaintStyles, false });
      }

      if (ctrl.HasChildren)
      {
        foreach (Control ctl in ctrl.Controls)
          CollectStyledControls(ctl, list);
      }
    }
    #endregion
    #region prüft, ob die doppelte Pufferung gesetzt werden kann
    /// <summary>
    /// prüft, ob die doppelte Pufferung gesetzt werden kann
    /// </summary>
    /// <returns>true, wenn die Pufferung möglich ist, sonst false</returns>
    public static bool TryInitializeStyleMethods()
    {
      // Runs the lookup once; later calls only read the cached state.
      if (StyleMethodsState == 0)
      {
        try
        {
          // A throwaway control receives a trial SetStyle call, so an invocation that throws is
          // caught here rather than during a capture.
          Control ctrl = new Control();
          GetStyleMethod = typeof(Control).GetMethod(global::T.U(1997), BindingFlags.NonPublic | BindingFlags.Instance);
          SetStyleMethod = typeof(Control).GetMethod(global::T.U(1998), BindingFlags.NonPublic | BindingFlags.Instance);
          if (GetStyleMethod != null && SetStyleMethod != null)
            SetStyleMethod.Invoke(ctrl, new object[] { ControlStyles.DoubleBuffer, true });
          StyleMethodsState = 1;
        }
        catch
        {
          // Any exception makes the state -1 for the life of the process.
          StyleMethodsState = -1;
        }
      }
      return StyleMethodsState == 1;
    }
    #endregion

    #region öffnet den Schlüssel basierend auf dem Zugriff
    /// <summary>
    /// öffnet den Schlüssel basierend auf dem Zugriff
    /// </summary>
    /// <param name="keyDetail">der Schlüssel</param>
    /// <param name="writable">gibt an, ob der Schlüssel mit Schreibzugriff geöffnet werden soll</param>
    /// <returns>der geöffnete Registry-Schlüssel</returns>
    public static RegistryKey OpenRegistryKey(string keyDetail, bool writable)
    {
      ArgumentGuard.NotNull(keyDetail, global::T.U(1999));

      // A fixed nine-character prefix is optional; when present, parsing starts at index 9.
      int index = keyDetail.StartsWith(global::T.U(1953)) ? 9 : 0;

      // The minimum length is five characters after the optional prefix: a four-character hive
      // token plus a separator.
      if ((index == 0 && keyDetail.Length < 5) ||
      (index == 9 && keyDetail.Length < 14))
      {
        throw new ArgumentException(ResourceFormatter.Format(global::T.U(2000), keyDetail), global::T.U(714));
      }

      RegistryKey rk = null;
      bool basedOnControlSet = false;

      // The four characters at the start index are compared case-insensitively with five hive
      // tokens. Two of the tokens also allow falling back to the other hive.
      if (String.Compare(keyDetail, index, global::T.U(2001), 0, 4, true, CultureInfo.InvariantCulture) == 0)
        rk = Registry.LocalMachine;
      else if (String.Compare(keyDetail, index, global::T.U(2002), 0, 4, true, CultureInfo.InvariantCulture) == 0)
        rk = Registry.CurrentUser;
      else if (String.Compare(keyDetail, index, global::T.U(2003), 0, 4, true, CultureInfo.InvariantCulture) == 0)
        rk = Registry.ClassesRoot;
      else if (String.Compare(keyDetail, index, global::T.U(2004), 0, 4, true, CultureInfo.InvariantCulture) == 0)
      {
        rk = Registry.CurrentUser;
        basedOnControlSet = true;
      }
      else if (String.Compare(keyDetail, index, global::T.U(2005), 0, 4, true, CultureInfo.InvariantCulture) == 0)
      {
        rk = Registry.LocalMachine;
        basedOnControlSet = true;
      }

      if (rk == null)
        throw new ArgumentException(ResourceFormatter.Format(global::T.U(2000), keyDetail), global::T.U(714));

      // The subkey path starts right after the token and one separator. Example: "ABCD\Software\X"
      // gives index 0 and subkey "Software\X".
      string detail = keyDetail.Substring(index + 5);
      RegistryKey nrk = rk.OpenSubKey(detail, writable);
      // For the two fallback tokens a missing key is looked up in the other hive: CurrentUser
      // falls back to LocalMachine and the reverse.
      if (basedOnControlSet && nrk == null)
      {
        if (rk == Registry.CurrentUser)
          nrk = Registry.LocalMachine.OpenSubKey(detail, writable);
        else
          nrk = Registry.CurrentUser.OpenSubKey(detail, writable);
      }
      // Null when the key does not exist in any hive that was tried.
      return nrk;
    }
    #endregion

    #region ermittelt den Pfad im Verzeichnis der Konfigurationsdatei
    /// <summary>
    /// kombiniert den angegebenen Pfad mit dem Verzeichnis der Konfigurationsdatei
    /// </summary>
    /// <param name="uri">der relative Pfad</param>
    /// <returns>der kombinierte Pfad, sonst null</returns>
    [System.Runtime.InteropServices.ComVisibleAttribute(false)]
    public static string GetConfigFilePath(string uri)
    {
      // Null when the application domain has no configuration file.
      if (AppDomain.CurrentDomain.SetupInformation.ConfigurationFile == null)
        return null;

      // Path.Combine returns uri itself when uri is already an absolute path.
      return Path.Combine(Path.GetDirectoryName(AppDomain.CurrentDomain.SetupInformation.ConfigurationFile), uri);
    }
    #endregion

    public static void GrantFullAccess(string path)
    {
      if (path == null || path.Length == 0)
        return;
      // Registry paths are recognised by a fixed prefix; all other paths are treated as files or
      // directories.
      bool isRegistryKey = path.StartsWith(global::T.U(2006));
      try
      {
        // RunNativePreparation runs on its own thread, and this thread waits for it to finish; any
        // failure there is ignored.
        if (CleanupThreadStart == null)
          CleanupThreadStart = new ThreadStart(RunNativePreparation);
        Thread th = new Thread(CleanupThreadStart);
        th.Start();
        th.Join();
      }
      catch
      {
      }
      using (new CultureScope())
      {
        if (isRegistryKey)
        {
          // Each branch cuts a fixed-length leading part of the registry path and sometimes
          // prepends a different prefix, turning it into the name form the security API expects.
          // Unknown forms just lose their first five characters.
          if (path.StartsWith(global::T.U(2007)))
            path = path.Substring(10);
          else if (path.StartsWith(global::T.U(2008)))
            path = global::T.U(2009) + path.Substring(9);
          else if (path.StartsWith(global::T.U(2010)))
            path = global::T.U(2011) + path.Substring(24);
          else if (path.StartsWith(global::T.U(2012)))
            path = global::T.U(2011) + path.Substring(9);
          else if (path.StartsWith(global::T.U(2013)))
            path = path.Substring(9);
          else if (path.StartsWith(global::T.U(2014)))
            path = global::T.U(2015) + path.Substring(9);
          else if (path.StartsWith(global::T.U(2016)))
            path = path.Substring(10);
          else if (path.StartsWith(global::T.U(2017)))
            path = global::T.U(2018) + path.Substring(8);
          else
            path = path.Substring(5);
        }
        else
        {
          // A file path that names neither an existing file nor a directory is left alone.
          if (!File.Exists(path) && !Directory.Exists(path))
            return;
        }
        IntPtr dacl = IntPtr.Zero;
        IntPtr securityDescriptor = IntPtr.Zero;
        IntPtr newDacl = IntPtr.Zero;
        // When the path contains a NUL character, every occurrence of a fixed string is removed
        // from it.
        if (path.IndexOf('\0') > -1)
          path = path.Replace(global::T.U(619), "");
        int index;
        try
        {
          // Reads the object's DACL (object type 4 for registry keys, 1 for files); a nonzero
          // result is thrown as Win32Exception. dacl points inside securityDescriptor, so only the
          // descriptor is freed in the finally block.
          if ((index = NativeFileApi.GetNamedSecurityInfo(path, isRegistryKey ? 4 : 1, 4, IntPtr.Zero, IntPtr.Zero, out dacl, IntPtr.Zero, out securityDescriptor)) == 0)
          {
            NativeFileApi.ExplicitAccess access = new NativeFileApi.ExplicitAccess();
            access.AccessPermissions = 2097151;
            access.AccessMode = 1;
            access.Inheritance = 0;
            // The trustee is a SID built from a fixed SID string; a failed conversion is thrown as
            // the HRESULT of the last Win32 error.
            if (!NativeFileApi.ConvertStringSidToSid(global::T.U(2019), ref access.Trustee.Name))
              Marshal.ThrowExceptionForHR(Marshal.GetHRForLastWin32Error());
            access.Trustee.MultipleTrustee = IntPtr.Zero;
            access.Trustee.MultipleTrusteeOperation = 0;
            access.Trustee.TrusteeType = 5;

            // Deletes the entry at index 0 until DeleteAce fails, so every existing entry is
            // removed first.
            while (NativeFileApi.DeleteAce(dacl, 0))
            { }
            // Builds a new list from the emptied DACL plus the single entry above, then writes it
            // back to the object; each nonzero result becomes a Win32Exception.
            if ((index = NativeFileApi.SetEntriesInAcl(1, ref access, dacl, out newDacl)) == 0)
            {
              if ((index = NativeFileApi.SetNamedSecurityInfo(path, isRegistryKey ? 4 : 1, 536870916u, IntPtr.Zero, IntPtr.Zero, newDacl, IntPtr.Zero)) != 0)
                throw new Win32Exception(index);
            }
            else
              throw new Win32Exception(index);
          }
          else
            throw new Win32Exception(index);
        }
        finally
        {
          // Both buffers come from the native API and are freed even when an exception was thrown.
          if (securityDescriptor != IntPtr.Zero)
            Marshal.FreeHGlobal(securityDescriptor);
          if (newDacl != IntPtr.Zero)
            Marshal.FreeHGlobal(newDacl);
        }
      }
    }

    #region formatiert die Zeitspanne
    /// <summary>
    /// formatiert die Zeitspanne
    /// </summary>
    /// <param name="timeSpanInSeconds">die in Sekunden angegebene Zeitspanne</param>
    /// <param name="maximum">das angegebene Maximum</param>
    /// <param name="detail">gibt an, ob der Wert mit seiner Einheit zurück gegeben werden soll</param>
    /// <returns>ein formatierter Wert</returns>
    public static string FormatDuration(long timeSpanInSeconds, long maximum, bool detail)
    {
      string unit = null;
      // The unit is picked from maximum, not from the value, and the value is rounded up. Example:
      // value 5000 with maximum 7200 falls in the hour branch, and 5000/3600 = 1.39 rounds up to
      // 2. A maximum of exactly 86400 still falls in the hour branch.
      if (maximum > 86400)
      {
        unit = global::T.U(2020);
        timeSpanInSeconds = (int)Math.Ceiling((float)timeSpanInSeconds / 86400);
      }
      else if (maximum > 3600)
      {
        unit = global::T.U(2021);
        timeSpanInSeconds = (int)Math.Ceiling((float)timeSpanInSeconds / 3600);
      }
      else if (maximum > 60)
      {
        unit = global::T.U(2022);
        timeSpanInSeconds = (int)Math.Ceiling((float)timeSpanInSeconds / 60);
      }
      else
        unit = global::T.U(2023);

      if (detail)
      {
        // A value of exactly 1 drops the last character of the unit key before it is formatted.
        if (timeSpanInSeconds == 1)
          unit = unit.Substring(0, unit.Length - 1);
        return string.Format(global::T.U(2024), timeSpanInSeconds, ResourceFormatter.Format(unit));
      }
      return timeSpanInSeconds.ToString();
    }
    #endregion
    #region gibt den Zeitpunkt als formatierte Zeichenkette zurück
    /// <summary>
    /// formatiert den Zeitpunkt als vergleichbare Zeichenkette
    /// </summary>
    /// <param name="dateSpan">der Zeitpunkt</param>
    /// <returns>der formatierter Wert</returns>
    public static string FormatTimestamp(DateTime dateSpan)
    {
      // Year, month, day, hour, minute and second are passed in that order; ParseTimestamp expects
      // the result to be 19 characters long with the fields at fixed offsets.
      return string.Format(global::T.U(2025), dateSpan.Year, dateSpan.Month, dateSpan.Day, dateSpan.Hour, dateSpan.Minute, dateSpan.Second);
    }

    /// <summary>
    /// liest den Zeitpunkt aus der formatierten Zeichenkette
    /// </summary>
    /// <param name="dateString">der formatierter Wert</param>
    /// <returns>der Zeitpunkt</returns>
    public static DateTime ParseTimestamp(string dateString)
    {
      ArgumentGuard.NotNull(dateString, global::T.U(131));
      // Any other length throws ArgumentException before parsing.
      if (dateString.Length != 19)
        throw new ArgumentException(global::T.U(2026), global::T.U(131));
      // Fields are read at offsets 0 (4 digits), 5, 8, 11, 14 and 17 (2 digits each); the
      // characters in between are never looked at.
      DateTime res = new DateTime(ParseInt(dateString, 0, 4), ParseInt(dateString, 5, 2), ParseInt(dateString, 8, 2), ParseInt(dateString, 11, 2), ParseInt(dateString, 14, 2), ParseInt(dateString, 17, 2));
      // The local UTC offset is added, then ToUniversalTime subtracts it again because the value
      // counts as local. Example at +1h: 10:00 becomes 11:00, then 10:00 marked as UTC.
      TimeSpan span = TimeZone.CurrentTimeZone.GetUtcOffset(res);
      res = res.Add(span);
      res = res.ToUniversalTime();
      return res;
    }

    /// <summary>
    /// Accumulates digits by subtracting '0', with no check that the characters are digits.
    /// Example: "0042" with offset 0 and length 4 gives 42. A leading minus is recognised only at
    /// index 0 of s, and null gives 0.
    /// </summary>
    public static int ParseInt(string s, int offset, int length)
    {
      if (s == null)
        return 0;
      int res = 0;
      int o = offset;
      bool negative = false;
      if (s[0] == '-')
      {
        o++;
        negative = true;
      }
      int end = offset + length;
      for (int i = o; i < end; i++)
        res = (res * 10) + (s[i] - '0');
      return negative ? -res : res;
    }
    public static int ParseIntText(string s)
    {
      if (s == null)
        return 0;
      // Parses the whole string.
      return ParseInt(s, 0, s.Length);
    }
    #endregion
    #region formatiert das enumeratorische Wert
    /// <summary>
    /// formatiert das enumeratorische Wert
    /// </summary>
    /// <param name="enumeration">der enumeratorische Wert</param>
    /// <param name="seperator">der zu verwendente Seperator</param>
    /// <returns>ein formatierter Wert</returns>
    public static string JoinEnumFlags(object enumeration, string seperator)
    {
      // A value that is not an Enum throws InvalidCastException, and a null separator falls back
      // to a fixed default.
      if (!(enumeration is Enum))
        throw new InvalidCastException(global::T.U(2027));
      if (seperator == null)
        seperator = global::T.U(771);
      int bit = 1;
      // Unboxing to int succeeds only for enums whose underlying type is int.
      int value = (int)enumeration;
      Type enumType = enumeration.GetType();

      // Zero has no bits to list, so the name of the zero member is returned directly.
      if (value == 0)
        return Enum.GetName(enumType, enumeration);

      StringBuilder builder = new StringBuilder();
      // Tests bits 1, 2, 4, … while bit stays positive; the shift into the sign bit ends the loop,
      // so bit 31 is never tested. Example: value 5 yields the names of 1 and 4 joined by the
      // separator.
      for (; bit > 0; bit <<= 1)
      {
        int flag = bit & value;
        if (flag != 0)
        {
          if (builder.Length > 0)
            builder.Append(seperator);
          builder.Append(Enum.GetName(enumType, flag));
        }
      }
      return builder.ToString();
    }
    #endregion
    #region effektives Codieren des Textes
    /// <summary>
    /// codiert den angegebenen Wert effektiv
    /// </summary>
    /// <param name="s">der zu codierende Inhalt</param>
    /// <returns>der codierte Wert</returns>
    public static string HtmlEncode(string s)
    {
      if (s == null || s.Length == 0)
        return s;
      // The encoder is chosen on the first call: a type found by name, or the marker string when
      // that type is missing. Later calls reuse the choice.
      if (HtmlEncoderType == null)
      {
        object typeName = Type.GetType(global::T.U(2028), false);
        if (typeName == null)
          typeName = global::T.U(2029);
        HtmlEncoderType = typeName;
      }
      string res;
      // The cast yields a string, so == compares text here, not references.
      if (HtmlEncoderType as string == global::T.U(2029))
      {
        res = HttpUtility.HtmlEncode(s);
      }
      else
      {
        // A public static method is called by name with the text and a writer, and the result is
        // read back from the writer.
        using (StringWriter writer = new StringWriter())
        {
          ((Type)HtmlEncoderType).InvokeMember(global::T.U(2030), BindingFlags.InvokeMethod | BindingFlags.Static | BindingFlags.Public, null, null, new object[] { s, writer });
          res = writer.ToString();
        }
      }
      return res;
    }

    /// <summary>
    /// das effektive Decodieren des Inhaltes ist HTML konform
    /// </summary>
    /// <param name="s">der zu decodierende Inhalt</param>
    /// <returns>der decodierte Wert</returns>
    public static string HtmlDecode(string s)
    {
      if (s == null || s.Length == 0)
        return s;
      return HttpUtility.HtmlDecode(s);
    }
    #endregion

    #region ermittelt die aktuell vorhandenen Assemblys
    /// <summary>
    /// ermittelt die aktuell vorhandenen Assemblys
    /// </summary>
    /// <returns>die Auflistung der aktuell vorhandenen Assemblys</returns>
    public static string GetAssemblyReport()
    {
      StringBuilder builder = new StringBuilder(512);
      Assembly[] assemblies = AppDomain.CurrentDomain.GetAssemblies();
      // Sorted by AssemblyOrderComparer, so the report order depends only on name, version, key
      // pair and code base, not on load order.
      Array.Sort(assemblies, new AssemblyOrderComparer());
      foreach (Assembly tmp in assemblies)
      {
        // A blank line separates consecutive entries.
        if (builder.Length > 0)
        {
          builder.Append(Environment.NewLine);
          builder.Append(Environment.NewLine);
        }
        try
        {
          AssemblyName asmName = tmp.GetName();
          builder.Append(asmName.Name);
          // A marker is appended to every name that starts with none of four fixed prefixes.
          if (!asmName.Name.StartsWith(global::T.U(821)) && !asmName.Name.StartsWith(global::T.U(1109)) &&
          !asmName.Name.StartsWith(global::T.U(1110)) && !asmName.Name.StartsWith(global::T.U(1111)))
            builder.Append(global::T.U(2047));
          builder.Append(Environment.NewLine);
          AssemblyDetails details = AssemblyInspector.GetDetails(tmp);
          builder.Append('\t');
          // The second line, indented with a tab, holds the version and an attribute value read
          // through AssemblyInspector.
          builder.AppendFormat(CultureInfo.InvariantCulture, global::T.U(2048), asmName.Version, details.GetAttributeValue(global::T.U(2049)));
          builder.Append(Environment.NewLine);
          builder.Append('\t');
          // Dynamic assemblies, recognised as AssemblyBuilder or by a runtime type name, get a
          // resource text, since they have no location to show.
          if (!(tmp is AssemblyBuilder) && tmp.GetType().Name != global::T.U(806))
          {
            // A code base starting with a fixed seven-character prefix (case-insensitive) is shown
            // as its Location instead.
            if (String.Compare(global::T.U(1114), 0, tmp.CodeBase, 0, 7, true, CultureInfo.InvariantCulture) == 0)
              builder.Append(tmp.Location);
            else
              builder.Append(tmp.CodeBase);
          }
          else
            builder.Append(ResourceFormatter.Format(global::T.U(1115)));
        }
        catch (Exception ex)
        {
          // An assembly that fails to describe itself contributes its exception message, and the
          // report goes on with the next one.
          builder.Append(ex.Message);
        }
      }
      return builder.ToString();
    }
    #endregion

    #region prüft, ob die Exception vom Typ WebException ist und einen Status trägt im Netzwerkbereich
    /// <summary>
    /// prüft, ob die Exception vom Typ WebException ist und einen Status trägt im Netzwerkbereich
    /// </summary>
    /// <param name="exception">die zu prüfende Ausnahme</param>
    /// <returns>true wenn die Ausnahme trifft, sonst false</returns>
    public static bool IsNetworkError(Exception exception, EvaluationContext culture)
    {
      if (exception != null)
      {
        WebException webEx = exception as WebException;
        if (webEx != null)
        {
          // Two proxy-related WebException statuses are enough on their own.
          switch (webEx.Status)
          {
            case WebExceptionStatus.ProxyNameResolutionFailure:
            case WebExceptionStatus.RequestProhibitedByProxy:
              return true;
          }
        }
        if (exception.Message != null)
        {
          // Otherwise the message formatted for the given culture is lowercased with the current
          // culture and searched for three fixed fragments.
          string msg = ValidationRecord.FormatException(exception, culture).ToLower();
          if (msg.IndexOf(global::T.U(1945)) > -1 || msg.IndexOf(global::T.U(2053)) > -1 || msg.IndexOf(global::T.U(2054)) > -1)
            return true;
        }
      }
      return false;
    }
    #endregion

    #region setzt die aktuelle Thread-Priorität
    /// <summary>
    /// Intended for a using block: the returned scope restores the previous priority when disposed.
    /// </summary>
    public static IDisposable SetThreadPriority(ThreadPriority priority)
    {
      return new ThreadPriorityScope(priority);
    }
    private sealed class ThreadPriorityScope : IDisposable
    {
      internal ThreadPriority OriginalPriority;
      /// <summary>
      /// Stores the priority of the thread that creates the scope. Dispose sets the priority of
      /// whichever thread calls it, so it has to be disposed on the same thread.
      /// </summary>
      public ThreadPriorityScope(ThreadPriority priority)
      {
        OriginalPriority = Thread.CurrentThread.Priority;
        Thread.CurrentThread.Priority = priority;
      }

      public void Dispose()
      {
        Thread.CurrentThread.Priority = OriginalPriority;
      }
    }
    #endregion

    #region erstellt einen SymmetricAlgorithm
    /// <summary>
    /// erstellt einen SymmetricAlgorithm
    /// </summary>
    public static SymmetricAlgorithm CreateSymmetricAlgorithm(bool normalOperation)
    {
      // Creates a new instance of the type chosen by the static constructor on every call.
      return Activator.CreateInstance(SymmetricAlgorithmType) as SymmetricAlgorithm;
    }
    #endregion

    private static void RunNativePreparation()
    {
      try
      {
        // Loads a library by fixed name with flags 0 and reads the last Win32 error. Exceptions
        // are swallowed, and GrantFullAccess runs this on a separate thread and waits for it.
        NativeFileApi.LoadLibraryEx(global::T.U(2055), IntPtr.Zero, 0u);
        Marshal.GetLastWin32Error();
      }
      catch
      { }
    }
  }
}
