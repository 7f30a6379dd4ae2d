namespace atualiza
{
    using System;
    using System.Drawing;
    using System.Windows.Forms;

    /// <summary>
    /// The updater window. The program salao starts C:\OS Admin\atualiza.exe and closes once its
    /// versao.txt differs from the downloaded assembly.txt. The button fetches the files named in
    /// the setting arquivos from the setting origem (a folder or URL) into C:\OS Admin\, and then
    /// assembly.txt as versao.txt, so the next version check finds the two equal.
    /// </summary>
    internal class Form1 : Form
    {
        private const string destino = @"C:\OS Admin\";
        private Button btnatualiza;

        public Form1()
        {
            this.Text = "Atualização";
            this.FormBorderStyle = FormBorderStyle.FixedSingle;
            this.MaximizeBox = false;
            this.StartPosition = FormStartPosition.CenterScreen;
            this.ClientSize = new Size(400, 250);
            this.BackgroundImage = My.Resources.Resources.fundoatualza;
            this.BackgroundImageLayout = ImageLayout.Stretch;
            this.btnatualiza = new Button();
            this.btnatualiza.BackgroundImage = My.Resources.Resources.salvarbotatuzliaza_fw;
            this.btnatualiza.Text = "Atualizar";
            this.btnatualiza.Size = new Size(130, 40);
            this.btnatualiza.Location = new Point(135, 190);
            this.btnatualiza.Click += new EventHandler(this.btnatualiza_Click);
            this.Controls.Add(this.btnatualiza);
        }

        private void btnatualiza_Click(object sender, EventArgs e)
        {
            this.btnatualiza.Enabled = false;
            try
            {
                this.Atualizar();
                MessageBox.Show("Atualização concluída.", "Aviso", MessageBoxButtons.OK, MessageBoxIcon.Information);
                this.Close();
            }
            catch (Exception ex)
            {
                MessageBox.Show("Não foi possível atualizar: " + ex.Message, "Aviso", MessageBoxButtons.OK, MessageBoxIcon.Error);
                this.btnatualiza.Enabled = true;
            }
        }

        internal void Atualizar()
        {
            // A relative folder in origem counts from the working folder.
            Uri origem = new Uri(new Uri(Environment.CurrentDirectory + System.IO.Path.DirectorySeparatorChar),
                My.MySettings.Default.origem.TrimEnd('/', '\\') + "/");
            foreach (string arquivo in My.MySettings.Default.arquivos.Split(';'))
                Baixar(new Uri(origem, arquivo), arquivo);
            // Last, so that versao.txt changes only once every file is in place.
            Baixar(new Uri(origem, "assembly.txt"), "versao.txt");
        }

        private static void Baixar(Uri endereco, string arquivo)
        {
            My.MyProject.Computer.Network.DownloadFile(endereco, destino + arquivo, "", "", false, 1000, true);
        }
    }
}
