namespace MyDLL
{
public class UserControl1 : System.Windows.Forms.UserControl
{
    [System.Diagnostics.DebuggerNonUserCode]
    public UserControl1()
    {
        this.InitializeComponent();
    }

    // UserControl overrides dispose to clean up the component list.
    [System.Diagnostics.DebuggerNonUserCode]
    protected override void Dispose(bool disposing)
    {
        try
        {
            if (disposing && components != null)
            {
                components.Dispose();
            }
        }
        finally
        {
            base.Dispose(disposing);
        }
    }

    // Required by the Windows Form Designer

    // NOTE: the Windows Form Designer requires that it is preserved

    // It can be modified using the Windows Form Designer.

    // Do not modify it using the code editor.
    [System.Diagnostics.DebuggerStepThrough]
    private void InitializeComponent()
    {
        RichTextBox1 = new System.Windows.Forms.RichTextBox();
        SuspendLayout();
        // 
        // RichTextBox1
        // 
        RichTextBox1.Font = new System.Drawing.Font("Lucida Console", 9.0f, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
        RichTextBox1.Location = new System.Drawing.Point(4, 6);
        RichTextBox1.Name = "RichTextBox1";
        RichTextBox1.Size = new System.Drawing.Size(488, 333);
        RichTextBox1.TabIndex = 0;
        RichTextBox1.Text = "";
        // 
        // UserControl1
        // 
        AutoScaleDimensions = new System.Drawing.SizeF(6.0F, 13.0F);
        AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font;
        Controls.Add(RichTextBox1);
        Name = "UserControl1";
        Size = new System.Drawing.Size(493, 340);
        ResumeLayout(false);
    }

    private System.ComponentModel.IContainer components = null;

    internal System.Windows.Forms.RichTextBox RichTextBox1;
}
}
