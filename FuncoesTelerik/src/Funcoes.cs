/*
 * Builds and converts Telerik reports: loads and saves report definitions as XML, styles text
 * boxes from a layout struct, grows a table by whole rows and columns of styled text boxes,
 * renders a report to PDF bytes, and converts images to and from byte arrays.
 * AdicionaLinhasColunasTabela calls aplicaCaixaTexto on every cell it creates, so one
 * DesignCaixaTexto value sets the look of all new cells. Image2Byte and Byte2Image agree on a
 * one-byte array meaning "no image". No member reads or writes state shared with another call.
 */
using System;
using System.Collections.Generic;
using System.Drawing;
using System.Drawing.Drawing2D;
using System.Drawing.Imaging;
using System.Xml;

using GalmelioMais.Reporting;
using Telerik.Reporting;
using Telerik.Reporting.Drawing;
using Telerik.Reporting.XmlSerialization;
using Telerik.Reporting.Processing;
using GalmelioMais.Core;
using GalmelioMais.Core.Extensions;

namespace FuncoesTelerik {
    /// <summary>
    /// Descrição resumida de Funcoes
    /// </summary>
    public class Funcoes {
        
        /// <summary>
        /// Layout values for one text box, read by aplicaCaixaTexto. Sizes and coordinates are in
        /// millimetres. Each Contorno field turns on its side's border only when it holds that
        /// side's uppercase letter.
        /// </summary>
        public struct DesignCaixaTexto {
            
            /// <summary>
            /// Text box that aplicaCaixaTexto modifies; it must be set before the call or the first
            /// assignment throws.
            /// </summary>
            public Telerik.Reporting.TextBox Componente;
            
            public int Altura;
            
            public int Largura;
            
            public int CoordenadaX;
            
            public int CoordenadaY;
            
            public char ContornoCaixaT;
            
            public char ContornoCaixaR;
            
            public char ContornoCaixaB;
            
            public char ContornoCaixaL;
            
            public System.Drawing.Color CorContornoCaixa;
            
            public System.Drawing.Color CorFundoCaixa;
            
            /// <summary>
            /// Font size in points; zero or less leaves the text box's font size as it is.
            /// </summary>
            public int Tamanho;
            
            public HorizontalAlign AlinhamentoH;
            
            public VerticalAlign AlinhamentoV;
        }
        
        private DesignCaixaTexto estruturaCampo;
        
        [System.Diagnostics.DebuggerNonUserCode]
        public Funcoes() {
            estruturaCampo = new DesignCaixaTexto();
        }
        
        /// <summary>
        /// Ignoring whitespace keeps layout-only text nodes away from the deserializer. The cast
        /// throws InvalidCastException if the document's root object is not a Report, and the
        /// reader is disposed even when deserialization throws.
        /// </summary>
        public Telerik.Reporting.Report ImportarTRDX(string caminho) {
            XmlReaderSettings settings = new XmlReaderSettings();
            settings.IgnoreWhitespace = true;
            using (System.Xml.XmlReader xmlReader = System.Xml.XmlReader.Create(caminho, settings)) {
                ReportXmlSerializer xmlSerializer = new Telerik.Reporting.XmlSerialization.ReportXmlSerializer();
                return (Telerik.Reporting.Report)xmlSerializer.Deserialize(xmlReader);
            }
        }
        
        /// <summary>
        /// Writes the report as XML to the path, replacing any existing file; disposing the writer
        /// flushes it before the method returns.
        /// </summary>
        public void ExportarTRDX(string caminho, Telerik.Reporting.Report relatorio) {
            using (XmlWriter xmlWriter = XmlWriter.Create(caminho)) {
                var xmlSerializer = new Telerik.Reporting.XmlSerialization.ReportXmlSerializer();
                xmlSerializer.Serialize(xmlWriter, relatorio);
            }
        }
        
        /// <summary>
        /// Sets size, font size, position, alignment, background and borders, then turns off
        /// CanGrow and CanShrink so the box keeps exactly the given size. Example: Altura 5,
        /// Largura 20, CoordenadaX 10 gives a 5 mm by 20 mm box placed 10 mm from the left.
        /// </summary>
        public void aplicaCaixaTexto(DesignCaixaTexto DadosCaixaTexto) {
            Telerik.Reporting.TextBox caixa = DadosCaixaTexto.Componente;
            caixa.Height = Telerik.Reporting.Drawing.Unit.Mm(DadosCaixaTexto.Altura);
            caixa.Width = Telerik.Reporting.Drawing.Unit.Mm(DadosCaixaTexto.Largura);
            if ((DadosCaixaTexto.Tamanho > 0)) {
                caixa.Style.Font.Size = Telerik.Reporting.Drawing.Unit.Point(DadosCaixaTexto.Tamanho);
            }
            // The struct is a copy, so zeroing a coordinate here never changes the caller's value.
            if (Microsoft.VisualBasic.Information.IsNothing(DadosCaixaTexto.CoordenadaX)) {
                DadosCaixaTexto.CoordenadaX = 0;
            }
            if (Microsoft.VisualBasic.Information.IsNothing(DadosCaixaTexto.CoordenadaY)) {
                DadosCaixaTexto.CoordenadaY = 0;
            }
            caixa.Location = new Telerik.Reporting.Drawing.PointU(Telerik.Reporting.Drawing.Unit.Mm(DadosCaixaTexto.CoordenadaX), Telerik.Reporting.Drawing.Unit.Mm(DadosCaixaTexto.CoordenadaY));
            if ((Microsoft.VisualBasic.Information.IsNothing(DadosCaixaTexto.AlinhamentoV) == false)) {
                caixa.Style.VerticalAlign = DadosCaixaTexto.AlinhamentoV;
            }
            if ((Microsoft.VisualBasic.Information.IsNothing(DadosCaixaTexto.AlinhamentoH) == false)) {
                caixa.Style.TextAlign = DadosCaixaTexto.AlinhamentoH;
            }
            if ((Microsoft.VisualBasic.Information.IsNothing(DadosCaixaTexto.CorFundoCaixa) == false)) {
                caixa.Style.BackgroundColor = DadosCaixaTexto.CorFundoCaixa;
            }
            // StrComp with Binary comparison is case-sensitive, so 't' does not set the top
            // border. A non-matching value leaves an existing border unchanged rather than
            // clearing it.
            if ((Microsoft.VisualBasic.Information.IsNothing(DadosCaixaTexto.ContornoCaixaT) == false)) {
                if ((Microsoft.VisualBasic.Strings.StrComp(Microsoft.VisualBasic.CompilerServices.Conversions.ToString(DadosCaixaTexto.ContornoCaixaT), "T", Microsoft.VisualBasic.CompareMethod.Binary) == 0)) {
                    caixa.Style.BorderStyle.Top = BorderType.Solid;
                }
            }
            if ((Microsoft.VisualBasic.Information.IsNothing(DadosCaixaTexto.ContornoCaixaR) == false)) {
                if ((Microsoft.VisualBasic.Strings.StrComp(Microsoft.VisualBasic.CompilerServices.Conversions.ToString(DadosCaixaTexto.ContornoCaixaR), "R", Microsoft.VisualBasic.CompareMethod.Binary) == 0)) {
                    caixa.Style.BorderStyle.Right = BorderType.Solid;
                }
            }
            if ((Microsoft.VisualBasic.Information.IsNothing(DadosCaixaTexto.ContornoCaixaB) == false)) {
                if ((Microsoft.VisualBasic.Strings.StrComp(Microsoft.VisualBasic.CompilerServices.Conversions.ToString(DadosCaixaTexto.ContornoCaixaB), "B", Microsoft.VisualBasic.CompareMethod.Binary) == 0)) {
                    caixa.Style.BorderStyle.Bottom = BorderType.Solid;
                }
            }
            if ((Microsoft.VisualBasic.Information.IsNothing(DadosCaixaTexto.ContornoCaixaL) == false)) {
                if ((Microsoft.VisualBasic.Strings.StrComp(Microsoft.VisualBasic.CompilerServices.Conversions.ToString(DadosCaixaTexto.ContornoCaixaL), "L", Microsoft.VisualBasic.CompareMethod.Binary) == 0)) {
                    caixa.Style.BorderStyle.Left = BorderType.Solid;
                }
            }
            if ((Microsoft.VisualBasic.Information.IsNothing(DadosCaixaTexto.CorContornoCaixa) == false)) {
                caixa.Style.BorderColor.Default = DadosCaixaTexto.CorContornoCaixa;
            }
            caixa.CanGrow = false;
            caixa.CanShrink = false;
        }
        
        /// <summary>
        /// Adds linhas rows, then colunas columns, filling every new cell with a text box styled by
        /// LayoutCampoTexto, and returns the same table it was given. Example: a 2 by 1 table with
        /// linhas 2 and colunas 1 gets rows 1 and 2 with two cells each, then column 2 with cells
        /// in rows 0 to 2, so seven new text boxes in all.
        /// </summary>
        public Telerik.Reporting.Table AdicionaLinhasColunasTabela(int colunas, int linhas, DesignCaixaTexto LayoutCampoTexto, Telerik.Reporting.Table tabela) {

            // A single row group collects one grouping and one child group per added row; it is
            // attached to the table only when at least one row was added.
            Telerik.Reporting.TableGroup linhasGrupoObjeto = new Telerik.Reporting.TableGroup();
            
            // Applies the layout through a separate instance; aplicaCaixaTexto does not use
            // instance state, so the result is the same.
            Funcoes layout = new Funcoes();
            // The cell loop covers the columns that exist before any new column is added, so these
            // rows get cells only in the old columns; the column loop below fills their new-column
            // cells.
            for (short row = 1; (row <= linhas); row = ((short)((row + 1)))) {
                linhasGrupoObjeto.Groupings.Add(new Telerik.Reporting.Grouping((string)null));
                Telerik.Reporting.TableGroup linhasGrupoObjeto2 = new Telerik.Reporting.TableGroup();
                tabela.Body.Rows.Add(new Telerik.Reporting.TableBodyRow(Telerik.Reporting.Drawing.Unit.Cm(0.3d)));
                linhasGrupoObjeto.ChildGroups.Add(linhasGrupoObjeto2);
                for (short col = 0; (col <= ((short)((tabela.Body.Columns.Count - 1)))); col = ((short)((col + 1)))) {
                    Telerik.Reporting.TextBox linhaTextObjeto = new Telerik.Reporting.TextBox();
                    if ((Microsoft.VisualBasic.Information.IsNothing(LayoutCampoTexto) == false)) {
                        // LayoutCampoTexto is a by-value copy, so pointing Componente at each new
                        // box does not change the caller's struct.
                        LayoutCampoTexto.Componente = linhaTextObjeto;
                        layout.aplicaCaixaTexto(LayoutCampoTexto);
                        // Names take the form "linha:1coluna:0", using the index of the row just
                        // added.
                        linhaTextObjeto.Name = ("linha:" 
                                    + (checked((tabela.Body.Rows.Count - 1)) + ("coluna:" + Microsoft.VisualBasic.CompilerServices.Conversions.ToString(col))));
                    }
                    tabela.Body.SetCellContent(checked((tabela.Body.Rows.Count - 1)), col, linhaTextObjeto);
                    tabela.Items.AddRange(new Telerik.Reporting.ReportItemBase[] {
                                linhaTextObjeto});
                }
            }
            // Each new column gets its own column group and a cell for every row, including the
            // rows added above.
            for (short column = 1; (column <= ((short)(colunas))); column = ((short)((column + 1)))) {
                Telerik.Reporting.TableGroup colunasGrupoObjeto = new Telerik.Reporting.TableGroup();
                tabela.ColumnGroups.Add(colunasGrupoObjeto);
                tabela.Body.Columns.Add(new Telerik.Reporting.TableBodyColumn(Telerik.Reporting.Drawing.Unit.Cm(0.5d)));
                for (short row = 0; ((row)
                            <= ((short)((tabela.Body.Rows.Count - 1)))); row = ((short)((row + 1)))) {
                    Telerik.Reporting.TextBox colunaTextObjeto = new Telerik.Reporting.TextBox();
                    if ((Microsoft.VisualBasic.Information.IsNothing(LayoutCampoTexto) == false)) {
                        LayoutCampoTexto.Componente = colunaTextObjeto;
                        layout.aplicaCaixaTexto(LayoutCampoTexto);
                        colunaTextObjeto.Name = ("linha:" 
                                    + (Microsoft.VisualBasic.CompilerServices.Conversions.ToString(row) + ("coluna:" + Microsoft.VisualBasic.CompilerServices.Conversions.ToString((tabela.Body.Columns.Count - 1)))));
                    }
                    tabela.Body.SetCellContent(row, checked((tabela.Body.Columns.Count - 1)), colunaTextObjeto);
                    tabela.Items.AddRange(new Telerik.Reporting.ReportItemBase[] {
                                colunaTextObjeto});
                }
            }
            if ((linhas != 0)) {
                tabela.RowGroups.Add(linhasGrupoObjeto);
            }
            return tabela;
        }
        
        /// <summary>
        /// Same result as GetReport: the report rendered as PDF bytes.
        /// </summary>
        public byte[] ToByteArray(Telerik.Reporting.Report relatorrio) {
            return GetReport(relatorrio);
        }
        
        /// <summary>
        /// Wraps the report instance in an InstanceReportSource and renders it with the "PDF"
        /// format and no device settings.
        /// </summary>
        public byte[] GetReport(Telerik.Reporting.Report report) {
            var reportProcessor = new Telerik.Reporting.Processing.ReportProcessor();
            var reportSource = new Telerik.Reporting.InstanceReportSource();
            
            reportSource.ReportDocument = report;

            var result = reportProcessor.RenderReport("PDF", reportSource, null);

            // The result comes from a stream opened over the rendered document's bytes, through an
            // extension from an imported namespace.
            using (var ms = new System.IO.MemoryStream(result.DocumentBytes)) {
                return ms.ToByteArray();
            }
        }
        
        /// <summary>
        /// Returns null instead of throwing when the array is null, holds fewer than two bytes, or
        /// cannot be decoded as an image. GetUpperBound(0) &gt; 0 needs a length of at least two,
        /// so the one-byte "no image" array from Image2Byte comes back as null.
        /// </summary>
        public System.Drawing.Image Byte2Image(byte[] ByteArr) {
            System.Drawing.Image imgRet1;
            System.IO.MemoryStream ms;
            try {
                if ((ByteArr.GetUpperBound(0) > 0)) {
                    ms = new System.IO.MemoryStream(ByteArr);
                    imgRet1 = System.Drawing.Image.FromStream(ms);
                }
                else {
                    imgRet1 = null;
                }
            }
            catch (Exception) {
                imgRet1 = null;
            }
            return imgRet1;
        }
        
        /// <summary>
        /// Encodes the image as JPEG. A null image, or a failure before the final array is made,
        /// gives a one-byte array holding zero, which Byte2Image reads as no image.
        /// </summary>
        public byte[] Image2Byte(ref System.Drawing.Image NewImage) {
            byte[] b = null;
            try {
                b = new byte[1];
                if ((NewImage != null)) {
                    System.IO.MemoryStream ms = new System.IO.MemoryStream();
                    NewImage.Save(ms, ImageFormat.Jpeg);
                    // Sizes the array to the stream length: a 5000-byte stream gives (5000 - 1) +
                    // 1 = 5000 bytes.
                    b = new byte[(System.Convert.ToInt32((ms.Length - 1)) + 1)];
                    // Rewinds the stream, because saving leaves the position at the end and a read
                    // from there would copy nothing.
                    ms.Position = 0;
                    ms.Read(b, 0, System.Convert.ToInt32(ms.Length));
                }
            }
            catch (Exception) {
            }
            return b;
        }
    }
}
