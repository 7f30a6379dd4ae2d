using System;
using System.IO;
using System.Windows.Forms;
using atualiza.My;
using Xunit;

namespace atualiza.Tests
{
    public class AtualizaTests : IDisposable
    {
        private readonly string pasta = Path.Combine(Path.GetTempPath(), "atualiza-" + Guid.NewGuid().ToString("N"));
        private readonly string antes = Environment.CurrentDirectory;

        public AtualizaTests()
        {
            // The run folder: the new build under programa/ (the setting origem's default), the
            // installed version in C:\OS Admin\versao.txt, as the program salao leaves it.
            Directory.CreateDirectory(Path.Combine(pasta, "programa"));
            File.WriteAllText(Path.Combine(pasta, "programa", "assembly.txt"), "2.5.0");
            File.WriteAllText(Path.Combine(pasta, "programa", "salao.exe"), "novo");
            Environment.CurrentDirectory = pasta;
            File.WriteAllText(@"C:\OS Admin\versao.txt", "2.4.9");
        }

        public void Dispose()
        {
            Environment.CurrentDirectory = antes;
            Directory.Delete(pasta, true);
        }

        [Fact]
        public void StartShowsTheDefaultForm1AsMainForm()
        {
            Form mostrado = null, padrao = null;
            EventHandler ocioso = null;
            ocioso = (s, e) =>
            {
                Application.Idle -= ocioso;
                mostrado = Application.OpenForms[0];
                padrao = MyProject.Forms.Form1;
                mostrado.Close();
            };
            Application.Idle += ocioso;

            MyApplication.Main(new string[0]);

            Assert.Same(padrao, mostrado);
            Assert.NotNull(mostrado.BackgroundImage);
        }

        [Fact]
        public void UpdateFetchesTheFilesThenTheVersionFromTheLocalFolder()
        {
            new Form1().Atualizar();

            Assert.Equal("novo", File.ReadAllText(@"C:\OS Admin\salao.exe"));
            Assert.Equal("2.5.0", File.ReadAllText(@"C:\OS Admin\versao.txt"));
        }

        [Fact]
        public void FailedUpdateLeavesTheVersionAsItWas()
        {
            File.Delete(Path.Combine(pasta, "programa", "salao.exe"));

            Assert.ThrowsAny<Exception>(() => new Form1().Atualizar());
            Assert.Equal("2.4.9", File.ReadAllText(@"C:\OS Admin\versao.txt"));
        }
    }
}
