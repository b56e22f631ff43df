#!/usr/bin/env python3
"""Writes the blank W-2 (499R-2/W-2PR) Excel templates that ContribucionesW2 copies and fills:
data/AimPFiles/F499R-2W-2PR-<year>.xlsx, three sheets each (the code fills sheet 3 with the employees and
sheet 2 with the employer). Their plainest working form: empty sheets. Run: python3 tools/make_w2_templates.py"""
import os, zipfile

HERE = os.path.dirname(os.path.abspath(__file__))
OUT = os.path.join(HERE, "..", "data", "AimPFiles")
SHEETS = ["Instrucciones", "Patrono", "Empleados"]

def part(name, body):
    return name, '<?xml version="1.0" encoding="UTF-8" standalone="yes"?>\n' + body

def workbook():
    ns = 'xmlns="http://schemas.openxmlformats.org/spreadsheetml/2006/main" xmlns:r="http://schemas.openxmlformats.org/officeDocument/2006/relationships"'
    sheets = "".join('<sheet name="%s" sheetId="%d" r:id="rId%d"/>' % (n, i + 1, i + 1) for i, n in enumerate(SHEETS))
    rels = "".join('<Relationship Id="rId%d" Type="http://schemas.openxmlformats.org/officeDocument/2006/relationships/worksheet" Target="worksheets/sheet%d.xml"/>' % (i + 1, i + 1) for i in range(len(SHEETS)))
    types = "".join('<Override PartName="/xl/worksheets/sheet%d.xml" ContentType="application/vnd.openxmlformats-officedocument.spreadsheetml.worksheet+xml"/>' % (i + 1) for i in range(len(SHEETS)))
    R = 'xmlns="http://schemas.openxmlformats.org/package/2006/relationships"'
    parts = [
        part("[Content_Types].xml", '<Types xmlns="http://schemas.openxmlformats.org/package/2006/content-types"><Default Extension="rels" ContentType="application/vnd.openxmlformats-package.relationships+xml"/><Default Extension="xml" ContentType="application/xml"/><Override PartName="/xl/workbook.xml" ContentType="application/vnd.openxmlformats-officedocument.spreadsheetml.sheet.main+xml"/>' + types + '</Types>'),
        part("_rels/.rels", '<Relationships %s><Relationship Id="rId1" Type="http://schemas.openxmlformats.org/officeDocument/2006/relationships/officeDocument" Target="xl/workbook.xml"/></Relationships>' % R),
        part("xl/workbook.xml", '<workbook %s><sheets>%s</sheets></workbook>' % (ns, sheets)),
        part("xl/_rels/workbook.xml.rels", '<Relationships %s>%s</Relationships>' % (R, rels)),
    ]
    for i in range(len(SHEETS)):
        parts.append(part("xl/worksheets/sheet%d.xml" % (i + 1), '<worksheet xmlns="http://schemas.openxmlformats.org/spreadsheetml/2006/main"><sheetData/></worksheet>'))
    return parts

for year in range(2018, 2025):
    path = os.path.join(OUT, "F499R-2W-2PR-%d.xlsx" % year)
    with zipfile.ZipFile(path, "w", zipfile.ZIP_DEFLATED) as z:
        for name, text in workbook():
            z.writestr(zipfile.ZipInfo(name, (2020, 1, 1, 0, 0, 0)), text)
    print(path)
