/*
 * Copies a tab-separated text file into an Excel worksheet, one line per row and one field per
 * column.
 */
using System;
using System.IO;
using Microsoft.Office.Interop.Excel;

namespace rename
{
    class Program
    {
        private static void AddDataFromFile(_Worksheet excellWorkSheet, string fileName)
        {
            if (excellWorkSheet == null)
            {
                throw new ArgumentNullException(nameof(excellWorkSheet));
            }

            string[] lines = File.ReadAllLines(fileName);

            // Excel cells are 1-based, so the second field of the third line goes to Cells[3, 2].
            int row = 1;
            foreach (string line in lines)
            {
                int column = 1;
                // An empty line splits into one empty item, so it still uses up a row.
                foreach (string item in line.Split('\t'))
                {
                    excellWorkSheet.Cells[row, column] = item;
                    column++;
                }
                row++;
            }
        }
    }
}
