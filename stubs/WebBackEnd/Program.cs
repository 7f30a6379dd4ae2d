// Stand-in for the program's own web back end, which can't be had: the PHP scripts that hand the
// push messages of gcm and the appointment SMS of Cls_sms on to their outside services. It listens on
// http://127.0.0.1:PORT/ (config.ini's "ftp=127.0.0.1:PORT" and "pasta=sistema" point the program
// here) and serves php/sendgcm.php only: each request it receives is appended, one line each
// (method, path, query and body as received, tab-separated), to the log file, and answered 200 OK.
// The pictures the program shows from here (sistema/icones/*, sistema/imgclientes/*) are all one
// blank placeholder image. Every other path, the licence file sistema/config.txt included, is
// refused with 404.
// Usage: mono WebBackEnd.exe [PORT] [LOG]  (defaults: $SALAO_WEB_PORT or 8089, $SALAO_WEB_LOG or webbackend.log)
using System;
using System.IO;
using System.Net;
using System.Text;
using System.Threading;

namespace WebBackEnd
{
    public static class Program
    {
        private static readonly object logLock = new object();

        // A 1x1 transparent PNG: the placeholder for every picture.
        private static readonly byte[] BlankPng = Convert.FromBase64String(
            "iVBORw0KGgoAAAANSUhEUgAAAAEAAAABCAYAAAAfFcSJAAAADUlEQVR42mNkYPhfDwAChwGA60e6kgAAAABJRU5ErkJggg==");

        public static void Main(string[] args)
        {
            int port = int.Parse(args.Length > 0 ? args[0] : Environment.GetEnvironmentVariable("SALAO_WEB_PORT") ?? "8089");
            string log = args.Length > 1 ? args[1] : Environment.GetEnvironmentVariable("SALAO_WEB_LOG") ?? "webbackend.log";
            Start(port, log);
            Console.WriteLine("web back end on http://127.0.0.1:" + port + "/, log " + Path.GetFullPath(log));
            Thread.Sleep(Timeout.Infinite);
        }

        /// <summary>Starts listening and answering on background threads.</summary>
        public static HttpListener Start(int port, string log)
        {
            HttpListener listener = new HttpListener();
            listener.Prefixes.Add("http://127.0.0.1:" + port + "/");
            listener.Start();
            new Thread(() =>
            {
                while (listener.IsListening)
                {
                    HttpListenerContext context;
                    try { context = listener.GetContext(); }
                    catch (Exception) { break; }
                    ThreadPool.QueueUserWorkItem(_ => Answer(context, log));
                }
            }) { IsBackground = true }.Start();
            return listener;
        }

        private static void Answer(HttpListenerContext context, string log)
        {
            HttpListenerRequest request = context.Request;
            HttpListenerResponse response = context.Response;
            try
            {
                string path = request.Url.AbsolutePath;
                if (path.Contains("/icones/") || path.Contains("/imgclientes/"))
                {
                    response.StatusCode = 200;
                    response.ContentType = "image/png";
                    response.OutputStream.Write(BlankPng, 0, BlankPng.Length);
                    return;
                }
                if (!path.EndsWith("/php/sendgcm.php", StringComparison.OrdinalIgnoreCase))
                {
                    response.StatusCode = 404;
                    return;
                }
                string body;
                using (StreamReader reader = new StreamReader(request.InputStream, Encoding.UTF8))
                    body = reader.ReadToEnd();
                string line = string.Join("\t", request.HttpMethod, path, request.Url.Query.TrimStart('?'), body.Replace("\r", "%0D").Replace("\n", "%0A"));
                lock (logLock)
                    File.AppendAllText(log, line + "\n", new UTF8Encoding(false));
                byte[] ok = Encoding.UTF8.GetBytes("OK\n");
                response.StatusCode = 200;
                response.ContentType = "text/plain";
                response.OutputStream.Write(ok, 0, ok.Length);
            }
            finally
            {
                response.Close();
            }
        }
    }
}
