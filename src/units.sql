-- The units database: each category's units with their factor to the category's base unit
-- (Length: metre, Mass: kilogram, Volume: litre, Area: square metre, Time: second).
-- The build turns this script into the database file beside the program.
CREATE TABLE Categories (ID INTEGER PRIMARY KEY, Name TEXT COLLATE NOCASE NOT NULL);
CREATE TABLE Units (ID INTEGER PRIMARY KEY, CategoryID INTEGER NOT NULL REFERENCES Categories (ID), Name TEXT NOT NULL UNIQUE, Factor REAL NOT NULL);

INSERT INTO Categories VALUES (1, 'Length'), (2, 'Mass'), (3, 'Volume'), (4, 'Area'), (5, 'Time');

INSERT INTO Units (CategoryID, Name, Factor) VALUES
  (1, 'Metres', 1), (1, 'Kilometres', 1000), (1, 'Centimetres', 0.01), (1, 'Millimetres', 0.001),
  (1, 'Inches', 0.0254), (1, 'Feet', 0.3048), (1, 'Yards', 0.9144), (1, 'Miles', 1609.344),
  (2, 'Kilograms', 1), (2, 'Grams', 0.001), (2, 'Milligrams', 0.000001), (2, 'Tonnes', 1000),
  (2, 'Pounds', 0.45359237), (2, 'Ounces', 0.028349523125),
  (3, 'Litres', 1), (3, 'Millilitres', 0.001), (3, 'Cubic metres', 1000),
  (3, 'US gallons', 3.785411784), (3, 'Imperial gallons', 4.54609), (3, 'US pints', 0.473176473),
  (4, 'Square metres', 1), (4, 'Square kilometres', 1000000), (4, 'Hectares', 10000),
  (4, 'Acres', 4046.8564224), (4, 'Square feet', 0.09290304),
  (5, 'Seconds', 1), (5, 'Minutes', 60), (5, 'Hours', 3600), (5, 'Days', 86400), (5, 'Weeks', 604800);
