// Janela de mensagem do nfec: mostra um texto longo (os erros da validação de um XML).
using System.Drawing;
using System.Windows.Forms;

namespace nfec
{
    public class frmMsg : Form
    {
        public TextBox txtMsg = new TextBox();

        public frmMsg()
        {
            txtMsg.Multiline = true;
            txtMsg.ReadOnly = true;
            txtMsg.ScrollBars = ScrollBars.Both;
            txtMsg.Dock = DockStyle.Fill;
            ClientSize = new Size(600, 400);
            StartPosition = FormStartPosition.CenterScreen;
            Controls.Add(txtMsg);
        }
    }
}
