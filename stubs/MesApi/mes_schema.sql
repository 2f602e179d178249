-- MES database of the MES API stand-in (PostgreSQL, database "mes-db", owner "mesuser@mes-db").
-- The packing program reads it directly (Postgre mode, two queries) and the stand-in serves it over REST.
CREATE TABLE IF NOT EXISTS companies (
  id serial PRIMARY KEY, code varchar(64), name varchar(255)
);
CREATE TABLE IF NOT EXISTS items (
  id serial PRIMARY KEY, code varchar(64) NOT NULL, name varchar(255)
);
CREATE TABLE IF NOT EXISTS order_sheets (
  id serial PRIMARY KEY, code varchar(64) NOT NULL, partner_id integer REFERENCES companies(id),
  customer_id integer, receiver_name varchar(255), receiver_phone_number varchar(64),
  receiver_zip_code varchar(32), receiver_address varchar(512)
);
CREATE TABLE IF NOT EXISTS order_details (
  id serial PRIMARY KEY, order_sheet_id integer NOT NULL REFERENCES order_sheets(id),
  item_id integer NOT NULL REFERENCES items(id), deleted_at timestamp NULL
);
-- serial_number and invoice_number keep what a packing station reports with PUT item-outflows/id/{id}.
CREATE TABLE IF NOT EXISTS item_outflows (
  id serial PRIMARY KEY, order_detail_id integer NOT NULL REFERENCES order_details(id),
  created_at timestamp NOT NULL DEFAULT now(), description text NULL,
  expected_out_count integer NOT NULL, state varchar(32) NOT NULL DEFAULT 'registered',
  serial_number text NULL, invoice_number varchar(64) NULL
);
-- Sign-in accounts of the stand-in (POST auths/token).
CREATE TABLE IF NOT EXISTS users (
  userid varchar(64) PRIMARY KEY, password varchar(128) NOT NULL
);
INSERT INTO users (userid, password) VALUES ('packer', 'packer1234') ON CONFLICT DO NOTHING;
